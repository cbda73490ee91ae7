<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives a card's Form1 the way a user does, against the VZones stand-in: each test gets a
''' fresh world folder as the current folder, where the stand-in and the card keep their files.
''' </summary>
Public Module Card

    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Closes the forms a previous test left open and makes a new, empty world.</summary>
    Public Function NewWorld() As String
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Close()
        Next
        Dim dir As String = Path.Combine(Path.GetTempPath(), "slingo-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Directory.SetCurrentDirectory(dir)
        Return dir
    End Function

    ''' <summary>Writes a world file, each line ended by CRLF as the chat window ends them.</summary>
    Public Sub Write(ByVal name As String, ByVal ParamArray lines() As String)
        File.WriteAllText(name, String.Join(vbCrLf, lines) & vbCrLf)
    End Sub

    Public Function Read(ByVal name As String) As String
        If File.Exists(name) Then Return File.ReadAllText(name)
        Return ""
    End Function

    ''' <summary>Shows a new form as Main does, which runs its Load handler.</summary>
    Public Function Start(Of T As {Form, New})(ByVal ParamArray replies() As Object) As T
        Dim form As New T()
        Answer(AddressOf form.Show, replies)
        Return form
    End Function

    ''' <summary>
    ''' Runs the action and answers, in order, each message box it shows (a DialogResult) and each
    ''' file dialog (a path to choose, or DialogResult.Cancel). A box left without a reply gets OK.
    ''' Returns the texts of the message boxes.
    ''' </summary>
    Public Function Answer(ByVal action As Action, ByVal ParamArray replies() As Object) As List(Of String)
        Dim shown As New List(Of String)
        Dim queue As New Queue(Of Object)(replies)
        Dim done As New HashSet(Of Form)
        Dim ticker As New Timer With {.Interval = 50}
        AddHandler ticker.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    Dim kind As String = box.GetType().Name
                    If (kind <> "MessageBoxForm" AndAlso kind <> "DialogForm") OrElse Not done.Add(box) Then Continue For
                    Dim reply As Object = If(queue.Count > 0, queue.Dequeue(), DialogResult.OK)
                    If kind = "MessageBoxForm" Then
                        shown.Add(CStr(box.GetType().GetField("msgbox_text", Hidden).GetValue(box)))
                        box.DialogResult = CType(reply, DialogResult)
                    ElseIf TypeOf reply Is String Then
                        Dim owner As Object = box.GetType().GetField("owner", Hidden).GetValue(box)
                        CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(owner), ComboBox).Text = CStr(reply)
                        CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(owner), Button).PerformClick()
                    Else
                        box.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        ticker.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            ticker.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>Raises a control's Click, as a mouse click on it does.</summary>
    Public Function Click(ByVal target As Control, ByVal ParamArray replies() As Object) As List(Of String)
        Return Answer(Sub() GetType(Control).GetMethod("OnClick", Hidden).Invoke(target, {EventArgs.Empty}), replies)
    End Function

    Public Function DoubleClick(ByVal target As Control, ByVal ParamArray replies() As Object) As List(Of String)
        Return Answer(Sub() GetType(Control).GetMethod("OnDoubleClick", Hidden).Invoke(target, {EventArgs.Empty}), replies)
    End Function

    ''' <summary>Lets the form's timers run for the given time.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim stopAt As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

End Module
