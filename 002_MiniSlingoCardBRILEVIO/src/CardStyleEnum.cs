/// <summary>
/// Lists two card style values, brilevioStyle first and then jpgStyle.
/// </summary>
public enum CardStyleEnum
{
    brilevioStyle,
    jpgStyle
}
