/*
 * Drives the BRILEVIO card's Form1 through the Card helpers. Each fact makes a new world folder
 * and writes chat.txt lines the way the host would. It then clicks or double-clicks controls,
 * answering any boxes from a queue. Finally it checks the form's fields, the lines the card
 * appended to chat.txt, and the logs dapi.log and sounds.txt. Most facts start from Registered,
 * which leaves a card read from chat and Get Spins enabled, so the order of Chat, Spins and Click
 * calls follows the game's order. CardGrid, LabelSpins and PictureSpins are static arrays on
 * Form1, read here from index 1.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using MiniSlingoCardBRILEVIO;
using Xunit;
using static CsTests.Card;

namespace CsTests
{
    /// <summary>
    /// The facts share the process's current folder and Form1's static arrays. They depend on the
    /// assembly-wide setting that runs them one at a time, and on NewWorld at the start of each
    /// fact to give them empty files.
    /// </summary>
    public class MiniSlingoCardBRILEVIOTests
    {
        /// <summary>Cell codes for 1 to 25 on a "Todays" card: each character less 50.</summary>
        private const string Numbers = "3456789:;<=>?@ABCDEFGHIJK";
        /// <summary>
        /// Twenty-five '0' characters form the filled field of a spin line with no cell marked.
        /// Later facts put '1's in front of a shortened copy to mark cells, keeping the length at
        /// 25.
        /// </summary>
        private static readonly string Zeros = new string('0', 25);

        /// <summary>A new world with the default sound files, and the card of the line registered.</summary>
        private static Form1 Registered(string cardLine = "HOST: Todays Slingo Card is |" + Numbers + "|")
        {
            // The seven empty .wav files exist so the default sounds name real files in the world
            // folder.
            NewWorld();
            foreach (string name in new[] { "devil", "cherub", "super", "joker", "gold", "free", "slingo" })
                File.WriteAllText(name + ".wav", "");
            // The card line is in chat before the form starts, so the first Register click finds
            // it. The default is a "Todays" card of cells 1 to 25.
            Chat(cardLine);
            Form1 form = Start<Form1>();
            Click(form.Button_Register);
            return form;
        }

        /// <summary>
        /// Returns the texts of spin labels 1 to 5, one per column, skipping index 0.
        /// </summary>
        private static string[] Spun()
        {
            return Form1.LabelSpins.Skip(1).Select(label => label.Text).ToArray();
        }

        /// <summary>
        /// Returns the sounds from sounds.txt in the order played. Each entry is cut to its file
        /// name, so a full path chosen in a dialog compares by name.
        /// </summary>
        private static string[] Played()
        {
            return Read("sounds.txt").Split(new[] { '\n' }, StringSplitOptions.RemoveEmptyEntries).Select(Path.GetFileName).ToArray();
        }

        [Fact]
        public void StartConnectsAndClosingDisconnects()
        {
            NewWorld();
            Form1 form = Start<Form1>();
            // Loading the form alone writes the start line. Closing it appends stop, which is
            // checked below.
            Assert.Equal("start SlingoPlayerCard\n", Read("dapi.log"));
            Assert.Equal("Slingo Player Card (BRILEVIO) v1.06", form.Text);
            Assert.True(form.Button_Register.Visible && !form.Button_GetSpins.Enabled);
            // At full size the form's width reaches the right edge of GB_FullSize. Hiding the
            // pictures narrows it to that box's left edge.
            Assert.Equal(form.GB_FullSize.Right, form.Width);
            form.Close();
            Assert.Equal("start SlingoPlayerCard\nstop\n", Read("dapi.log"));
        }

        [Fact]
        public void RegisterTakesTheHostsLatestCard()
        {
            NewWorld();
            Form1 form = Start<Form1>();
            // With no card line in chat.txt, Register only shows this box.
            Assert.Equal(new[] { "Error - No Host Found" }, Click(form.Button_Register));
            // The Old Host line comes first, so the card must take the host and cells from the
            // last matching line: HOST and 1 to 25.
            Chat("Old Host: The Slingo Card for Today is |" + new string('4', 25) + "|", "HOST: Todays Slingo Card is |" + Numbers + "|");
            Click(form.Button_Register);
            Assert.Equal("HOST", form.TB_HostName.Text);
            Assert.Equal(Enumerable.Range(1, 25).Select(n => n.ToString()), Form1.CardGrid.Skip(1).Select(cell => cell.Text));
            // A "Todays" card is answered with ** Slingo Initialized **. The "for Today" card in
            // the marking fact gets a different reply.
            Assert.EndsWith("ESP to HOST: ** Slingo Initialized **\r\n", Read("chat.txt"));
            Assert.True(form.Button_GetSpins.Enabled && !form.Button_Register.Visible);
        }

        [Fact]
        public void GetSpinsShowsTheSpinsAndAnswersTheHost()
        {
            Form1 form = Registered();
            Assert.Equal(new[] { "Error - NoSpins Found" }, Click(form.Button_GetSpins));
            Chat("ESP from HOST: SlingoSpins|A=LNOP|" + Zeros + "|0|5|3000");
            // A spin line alone is not enough: the host's timer line for the same round must
            // follow before spins are shown.
            Assert.Equal(new[] { "Timer Hasn't started yet" }, Click(form.Button_GetSpins));
            Chat("HOST: ** Timer Started for Round 5 - Get Your Spins Now **");
            Click(form.Button_GetSpins);
            Assert.Equal(new[] { "1", "D", "S", "J", "G" }, Spun());
            Assert.Equal("2500", Text(form, "TB_Points")); // halved by the devil, then 1000 for the gold coin
            Assert.Equal("Round\r\n5", Text(form, "Label_RoundNumber"));
            Assert.EndsWith("ESP to HOST: Slingo|Spin Taken\r\n", Read("chat.txt"));
            // A second click within round 5 asks before re-spinning, and the reply here is No.
            Assert.Equal(new[] { "It is still the same round, Are you sure you want to re-spin ?\r\n(This will not affect any grids already sent to hoster)" },
                         Click(form.Button_GetSpins, DialogResult.No));
            Spins("AQ>?@A", Zeros, 1, 17, 2500);
            // Declining the free spin makes the card report a paid round. Points fall from the
            // host's 2500 to 2000, and the F spin in column 1 lifts free spins from 1 to 2.
            Assert.Equal(new[] { "You Currently have 1 FreeSpin\r\nDo you wish to use it for this round ?" }, Click(form.Button_GetSpins, DialogResult.No));
            Assert.EndsWith("ESP to HOST: Slingo|Paid For Round\r\n", Read("chat.txt"));
            Assert.Equal(new[] { "F", "17", "33", "49", "65" }, Spun());
            Assert.Equal(new[] { "2000", "2" }, new[] { Text(form, "TB_Points"), Text(form, "TB_FreeSpins") });
            // The newer code holds the host name, each character moved by 70 ("K" less 5) and read
            // as a Windows-1252 character, at places 1, 4, 8 and 11.
            Chat("ESP from HOST: SlingoSpin|Ž=>•?AK™A@x|" + Zeros + "|2|19|2000");
            // The host part of this SlingoSpin code does not match HOST, so the card stops at this
            // box.
            Assert.Equal(new[] { "!!! ERROR !!!\r\n Host name does not match " }, Click(form.Button_GetSpins));
            // Only the last character differs from the rejected code. With it, and round 19's
            // timer line, the card takes the spins without any box and spends a free spin.
            Chat("ESP from HOST: SlingoSpin|Ž=>•?AK™A@š|" + Zeros + "|2|19|2000", "HOST: ** Timer Started for Round 19 - Get Your Spins Now **");
            Assert.Empty(Click(form.Button_GetSpins));
            Assert.EndsWith("ESP to HOST: Slingo|FreeSpin Used\r\n", Read("chat.txt"));
            Assert.Equal(new[] { "1", "17", "33", "49", "65" }, Spun());
            // The two '1's mark cells 1 and 2 as filled by the host. The line's points, free spins
            // and round replace those shown, and the filled cells take Label_Default's fore color,
            // checked on cell 2.
            Chat("ESP from HOST: SlingoSpins|00000|11" + Zeros.Substring(2) + "|1|20|9000");
            Click(form.Button_GetSpins);
            Assert.Equal(Enumerable.Repeat("00", 5), Spun());
            Assert.Equal(new[] { "9000", "1", "Round\r\n20" }, new[] { Text(form, "TB_Points"), Text(form, "TB_FreeSpins"), Text(form, "Label_RoundNumber") });
            Assert.Equal(Get<Label>(form, "Label_Default").ForeColor, Form1.CardGrid[2].BackColor);
        }

        [Fact]
        public void MarkingCellsScoresLinesAndTheFullCard()
        {
            // "e" (101) makes cell 1 a jackpot 1; the rows add 15 each: 1-5, 16-20, ... 61-65.
            Form1 form = Registered("HOST: The Slingo Card for Today is |e4567" + string.Concat(Enumerable.Repeat("34567", 4)) + "|");
            // The "for Today" wording is answered with ** Slingo Card Initialized **, and the
            // jackpot cell starts greyed.
            Assert.EndsWith("ESP to HOST: ** Slingo Card Initialized **\r\n", Read("chat.txt"));
            Assert.Equal(Color.DarkGray, Form1.CardGrid[1].BackColor);
            // All cells but 1, 13 and 25 are marked; spins J, 17, S, 49, 65 in round 15.
            Spins("AO>N@A", "0" + new string('1', 11) + "0" + new string('1', 11) + "0", 0, 15, 0);
            Click(form.Button_GetSpins);
            // Cell 13 completes row 3, column 3 and the diagonal 5-9-13-17-21. The diagonal
            // 1-7-13-19-25 still lacks 1 and 25.
            Click(Form1.CardGrid[13]); // super joker: +200, 3 lines
            Assert.Equal("3200", Text(form, "TB_Points"));
            // Cell 1 completes row 1 and column 1, while the long diagonal still lacks 25. The
            // jackpot cell turns blue once marked.
            Click(Form1.CardGrid[1]); // joker of the first five: +200, 2 lines
            Assert.Equal(Color.Blue, Form1.CardGrid[1].BackColor);
            // Cell 25 finishes row 5, column 5 and the diagonal through 1, 13 and 25, and that
            // fills the card.
            Click(Form1.CardGrid[25]); // 65: +200, 3 lines and the full card of round 15
            // The last two clicks add 13900 to the 3200.
            Assert.Equal("17100", Text(form, "TB_Points"));
            // Each marked cell is sent to the host in click order.
            Assert.EndsWith("ESP to HOST: SlingoGrid:13\r\nESP to HOST: SlingoGrid:1\r\nESP to HOST: SlingoGrid:25\r\n", Read("chat.txt"));
            // Lines are not sounded one by one: the eight lines of the three clicks bring three
            // slingo.wav entries after the super joker's sound.
            Assert.Equal(new[] { "super.wav", "slingo.wav", "slingo.wav", "slingo.wav" }, Played());
        }

        [Fact]
        public void DevilHalvesAndTheAnimatedCherubGivesThePointsBack()
        {
            Form1 form = Registered();
            ToolTip tips = Get<ToolTip>(form, "ToolTip1");
            PictureBox big = Get<PictureBox>(form, "PB_CherubbeatsDevil");
            // 'L' in column 1 is the devil.
            Spins("AL>?@A", Zeros, 0, 1, 3001);
            Click(form.Button_GetSpins);
            Assert.Equal("1500", Text(form, "TB_Points")); // half of 3001, rounded to even
            // 'M' in column 2 is the cherub, yet it first shows as a devil and halves 4000.
            Spins("A=M?@A", Zeros, 0, 2, 4000);
            Click(form.Button_GetSpins);
            Assert.Equal("2000", Text(form, "TB_Points"));
            Assert.Equal("Devil", tips.GetToolTip(Form1.PictureSpins[2]));
            // After about 2.5 seconds the large cherub picture is up. About 2 seconds later it is
            // gone, the column-2 tip reads Cherub, and the 2000 halved away is restored.
            Pump(2500);
            Assert.True(big.Visible);
            Pump(2000);
            Assert.False(big.Visible);
            Assert.Equal("Cherub", tips.GetToolTip(Form1.PictureSpins[2]));
            Assert.Equal("4000", Text(form, "TB_Points"));
            // devil.wav plays for each devil shown, then cherub.wav plays when the cherub is
            // revealed.
            Assert.Equal(new[] { "devil.wav", "devil.wav", "cherub.wav" }, Played());
        }

        [Fact]
        public void ShortcutButtonsSpeakOrEspTheHost()
        {
            NewWorld();
            Form1 form = Start<Form1>();
            // Before a host is known, this button only shows an error.
            Assert.Equal(new[] { "Error, No Host Name" }, Click(form.Button_TY4Hosting));
            Chat("HOST: Todays Slingo Card is |" + Numbers + "|");
            Click(form.Button_Register);
            // With no buttons.txt, WTG and Good Luck leave nothing in chat.txt and Thank you is
            // sent to the host by ESP, as the chat check below shows.
            Click(form.Button_WTG);
            Click(form.Button_GoodLuck);
            Click(form.Button_TY4Hosting);
            // Once buttons.txt holds 10, all three buttons speak in open chat as Player, and Thank
            // you adds the host name.
            Write("buttons.txt", "10");
            Click(form.Button_WTG);
            Click(form.Button_GoodLuck);
            Click(form.Button_TY4Hosting);
            Assert.EndsWith("ESP to HOST: ** Slingo Initialized **\r\nESP to HOST: Thank you for hosting ·\r\nPlayer: WTG ´\r\n" +
                            "Player: Good Luck Everyone ´\r\nPlayer: Thank you for hosting HOST·\r\n", Read("chat.txt"));
        }

        [Fact]
        public void FileMenuResetsAfterYesAndExits()
        {
            Form1 form = Registered();
            // 'N' is the super joker, and no cell is clicked, so it stays unused.
            Spins("A=N?@A", Zeros, 1, 1, 700); // a super joker, left unused
            Click(form.Button_GetSpins);
            // Answering No leaves the 700 points in place.
            Assert.Equal(new[] { "Are you sure you want to reset ?" }, Answer(form.MI_Reset.PerformClick, DialogResult.No));
            Assert.Equal("700", Text(form, "TB_Points"));
            Answer(form.MI_Reset.PerformClick, DialogResult.Yes);
            Assert.Equal("", form.TB_HostName.Text);
            Assert.All(Form1.CardGrid.Skip(1).Select(cell => cell.Text).Concat(Spun()), text => Assert.Equal("", text));
            Assert.Equal(new[] { "0", "0" }, new[] { Text(form, "TB_Points"), Text(form, "TB_FreeSpins") });
            Assert.True(form.Button_Register.Visible && form.Button_Register.Enabled && !form.Button_GetSpins.Enabled);
            // Registering again reads the same card line. The super joker from before the reset
            // does not carry over, so cell 1 scores nothing and no SlingoGrid line is sent.
            Click(form.Button_Register);
            Click(Form1.CardGrid[1]);
            Assert.Equal("0", Text(form, "TB_Points"));
            Assert.DoesNotContain("SlingoGrid", Read("chat.txt"));
            // Exit disposes the form, and closing it writes stop to dapi.log.
            form.MI_Exit.PerformClick();
            Assert.True(form.IsDisposed);
            Assert.EndsWith("stop\n", Read("dapi.log"));
        }

        [Fact]
        public void SettingsMenuTogglesAndEditsTheSounds()
        {
            Form1 form = Registered();
            GroupBox panel = Get<GroupBox>(form, "GB_SoundSettings");
            // A second wav file to pick in the file dialog.
            File.WriteAllText("boing.wav", "");
            form.MI_AlwaysOnTop.PerformClick();
            Assert.True(form.TopMost);
            // Each menu toggle rewrites SlingoCard.hsf at once as "Name = Value" lines.
            Assert.Contains("\nAlways On Top = True\n", Read("SlingoCard.hsf"));
            form.MI_Animation.PerformClick();
            form.MI_PlaySounds.PerformClick();
            Assert.Contains("\nDevil Animation = False\nAll Sounds = False\n", Read("SlingoCard.hsf"));
            form.MI_EditSounds.PerformClick();
            Assert.True(panel.Visible);
            // Button_Sound3 opens a file dialog that Answer fills with the full path, and the
            // joker sound box takes that path.
            Click(form.Button_Sound3, Path.GetFullPath("boing.wav"));
            Assert.Equal(Path.GetFullPath("boing.wav"), Text(form, "TB_JokerSound"));
            Click(form.Button_Test0);
            // Both entries reach sounds.txt although All Sounds was turned off above.
            Assert.Equal(new[] { "boing.wav", "devil.wav" }, Played());
            Assert.Equal(new[] { "Are you sure you want to reset the sounds?" }, Click(form.Button_DefaultSounds, DialogResult.Yes));
            Assert.Equal("joker.wav", Text(form, "TB_JokerSound"));
            // Closing the panel saves the sounds, so Wav 3 is written back as the default name.
            Click(form.Button_ExitSounds);
            Assert.False(panel.Visible);
            Assert.Contains("\nWav 3 = joker.wav\n", Read("SlingoCard.hsf"));
        }

        [Fact]
        public void PicturesCanBeHiddenChangedAndReset()
        {
            NewWorld();
            using (var picture = new Bitmap(4, 4))
                picture.Save("pic.png", System.Drawing.Imaging.ImageFormat.Png);
            // A file with a picture name but text inside, so loading it as a picture fails.
            File.WriteAllText("bad.jpg", "not a picture");
            Form1 form = Start<Form1>();
            PictureBox big = Get<PictureBox>(form, "PB_CherubbeatsDevil");
            // Hiding the pictures narrows the form and saves Size = Small.
            form.MI_Pictures.PerformClick();
            Assert.Equal("Show Pictures", form.MI_Pictures.Text);
            Assert.Equal(form.GB_FullSize.Left, form.Width);
            Assert.Contains("\nSize = Small\n", Read("SlingoCard.hsf"));
            // No declines the default image, then the dialog picks pic.png, which the card keeps
            // as SlingoPic3.jpg.
            DoubleClick(form.PB_GamePics3, DialogResult.No, Path.GetFullPath("pic.png"));
            Assert.True(File.Exists("SlingoPic3.jpg"));
            // An invalid choice adds a second box after the question.
            Assert.Equal(new[] { "Do you want to use the default image ?", "Error, Invalid Picture File" },
                         DoubleClick(form.PB_GamePics4, DialogResult.No, Path.GetFullPath("bad.jpg")));
            // Yes returns picture 3 to its default and deletes the kept copy.
            DoubleClick(form.PB_GamePics3, DialogResult.Yes);
            Assert.False(File.Exists("SlingoPic3.jpg"));
            Assert.Same(form.PB_Default3.Image, form.PB_GamePics3.Image);
            // The large cherub picture chosen here is kept as SlingoPic0.jpg.
            Answer(form.MI_ChangeBigPic.PerformClick, DialogResult.No, Path.GetFullPath("pic.png"));
            Assert.True(File.Exists("SlingoPic0.jpg"));
            Assert.NotSame(form.PB_Default0.Image, big.Image);
            DateTime shown = DateTime.Now;
            // Showing the large cherub blocks for at least two seconds and hides it again before
            // the menu click returns.
            form.MI_LargeCherub.PerformClick();
            Assert.True(DateTime.Now - shown >= TimeSpan.FromSeconds(2) && !big.Visible);
            Answer(form.MI_DefaultPics.PerformClick, DialogResult.Yes);
            Assert.False(File.Exists("SlingoPic0.jpg"));
            Assert.Same(form.PB_Default0.Image, big.Image);
        }

        [Fact]
        public void DoubleClickingTheLargeCherubAsksAndTheCardGoesOn()
        {
            NewWorld();
            using (var picture = new Bitmap(4, 4))
                picture.Save("SlingoPic0.jpg", System.Drawing.Imaging.ImageFormat.Jpeg);
            Form1 form = Start<Form1>();
            // Double-clicking the large cherub asks the same question. Yes deletes the kept
            // picture, and the form stays open.
            Assert.Equal(new[] { "Do you want to use the default image ?" }, DoubleClick(Get<PictureBox>(form, "PB_CherubbeatsDevil"), DialogResult.Yes));
            Assert.False(File.Exists("SlingoPic0.jpg"));
            Assert.Contains(form, Application.OpenForms.Cast<Form>());
        }

        [Fact]
        public void SettingsFileAndPicturesAreReadAtStart()
        {
            NewWorld();
            // The last setting has no trailing newline and is still read. Play Sound 1 = False
            // unchecks the cherub sound box.
            File.WriteAllText("SlingoCard.hsf", "\nAlways On Top = True\nDevil Animation = False\nSize = Small\nPlay Sound 1 = False\nWav 2 = boing.wav");
            using (var picture = new Bitmap(4, 4))
                picture.Save("SlingoPic1.jpg", System.Drawing.Imaging.ImageFormat.Jpeg);
            // SlingoPic1 is a real picture and is used. SlingoPic2 is not a picture, so the card
            // offers to delete it.
            File.WriteAllText("SlingoPic2.jpg", "not a picture");
            // Show runs through Answer rather than Start so the box raised during Load is returned
            // and can be checked.
            Form1 form = new Form1();
            Assert.Equal(new[] { "The custom picture for the Cherub Is invalid\r\nUsing default image instead\r\n\r\nWould you like to delete the file?" },
                         Answer(form.Show, DialogResult.Yes));
            Assert.False(File.Exists("SlingoPic2.jpg"));
            Assert.Same(form.PB_Default2.Image, form.PB_GamePics2.Image);
            Assert.NotSame(form.PB_Default1.Image, form.PB_GamePics1.Image);
            Assert.True(form.TopMost);
            Assert.False(form.MI_Animation.Checked || Get<CheckBox>(form, "CB_CherubSound").Checked);
            Assert.Equal(form.GB_FullSize.Left, form.Width);
            Assert.Equal("boing.wav", Text(form, "TB_SuperSound"));
        }

        [Fact]
        public void RenameWindowsCheckBoxIsSaved()
        {
            NewWorld();
            Form1 form = Start<Form1>();
            // Clicking the box checks it and saves ReName Windows = True at once.
            Click(form.CB_RenameWindows);
            Assert.True(form.CB_RenameWindows.Checked);
            Assert.Contains("\nReName Windows = True\n", Read("SlingoCard.hsf"));
        }
    }
}
