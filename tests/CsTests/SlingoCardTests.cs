/*
 * Drives the Mini Slingo card's Form1 with the same Card helpers. The world files are chat.txt,
 * dapi.log, sounds.txt and buttons.txt, plus this card's own MiniSlingoCard.hsf and
 * MiniSlingoPicN.jpg. Each fact starts in a new world folder and feeds host lines into chat before
 * clicking, so registration, spins and cell marking run in game order. This card also has a
 * window-select panel: it lists the avatars from avatars.txt, rewrites their window titles in
 * titles.txt, and picks which avatar speaks in chat.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using SlingoCard;
using Xunit;
using static CsTests.Card;

namespace CsTests
{
    /// <summary>
    /// Most controls are reached through Get, which reads the form's non-public fields named with a
    /// leading underscore. The facts depend on running one at a time in the shared current folder.
    /// </summary>
    public class SlingoCardTests
    {
        /// <summary>Cell codes for 1 to 25 on a "Todays" card: each character less 50.</summary>
        private const string Numbers = "3456789:;<=>?@ABCDEFGHIJK";
        /// <summary>A "for Today" card adds 15 per five cells: 1-5, 16-20, 31-35, 46-50, 61-65.</summary>
        private const string NewCard = "3456734567345673456734567";
        /// <summary>
        /// Twenty-five '0's, a filled field with no cell marked. Later facts shorten it and prefix
        /// '1's, keeping the length at 25.
        /// </summary>
        private static readonly string Zeros = new string('0', 25);

        /// <summary>A new world with the default sound files, and a card registered with HOST.</summary>
        private static Form1 Registered(string code = NewCard)
        {
            NewWorld();
            foreach (string name in new[] { "devil", "cherub", "super", "joker", "gold", "free", "slingo" })
                File.WriteAllText(name + ".wav", "");
            Chat("HOST: The Slingo Card for Today is |" + code + "|");
            Form1 form = Start<Form1>();
            Click(form.Button_Register);
            return form;
        }

        /// <summary>
        /// Returns the texts of cells 1 to 25 in order, skipping index 0.
        /// </summary>
        private static IEnumerable<string> Cells()
        {
            return Form1.CardGrid.Skip(1).Select(cell => cell.Text);
        }

        /// <summary>
        /// Returns the texts of spin labels 1 to 5, one per column.
        /// </summary>
        private static IEnumerable<string> Spun()
        {
            return Form1.LabelSpins.Skip(1).Select(label => label.Text);
        }

        private static string[] Played()
        {
            // Returns sound file names in play order, cut from any full path.
            return Read("sounds.txt").Split(new[] { '\n' }, StringSplitOptions.RemoveEmptyEntries).Select(Path.GetFileName).ToArray();
        }

        [Fact]
        public void StartConnectsAndClosingDisconnects()
        {
            NewWorld();
            Form1 form = Start<Form1>();
            // Loading the form alone writes the start line. Closing it appends stop.
            Assert.Equal("start MiniSlingoCard\n", Read("dapi.log"));
            Assert.Equal("Mini Slingo Card v1.06", form.Text);
            // The window-select panel is showing right after start.
            Assert.True(Get<GroupBox>(form, "GB_WindowSelect").Visible);
            form.Close();
            Assert.Equal("start MiniSlingoCard\nstop\n", Read("dapi.log"));
        }

        [Fact]
        public void RegisterTakesTheHostsLatestCard()
        {
            NewWorld();
            Form1 form = Start<Form1>();
            // Nothing in chat yet, so Register only shows this box.
            Assert.Equal(new[] { "Error - No Host Found" }, Click(form.Button_Register));
            // The Old line comes first, so the card must take HOST and cells 1 to 25 from the
            // later line.
            Chat("Old: Todays Slingo Card is |" + new string('4', 25) + "|", "HOST: Todays Slingo Card is |" + Numbers + "|");
            Click(form.Button_Register);
            Assert.Equal("HOST", Text(form, "TB_HostName"));
            Assert.Equal(Enumerable.Range(1, 25).Select(n => n.ToString()), Cells());
            Assert.EndsWith("ESP to HOST: ** Slingo Initialized **\r\n", Read("chat.txt"));
            Assert.True(form.Button_GetSpins.Enabled);
            Assert.False(form.Button_Register.Visible);
        }

        [Fact]
        public void JackpotCellIsGreyedWhereItStands()
        {
            // "f" (102) is a jackpot 2 at card position 2.
            Form1 form = Registered("3f567" + NewCard.Substring(5));
            // A "for Today" card is answered with ** Slingo Card Initialized **.
            Assert.EndsWith("ESP to HOST: ** Slingo Card Initialized **\r\n", Read("chat.txt"));
            // The jackpot cell still shows 2, and the second row starts at 16, because NewCard
            // adds 15 per row.
            Assert.Equal(new[] { "1", "2", "3", "4", "5", "16" }, Cells().Take(6));
            Assert.Equal(Color.DarkGray, Form1.CardGrid[2].BackColor);
            // Only the jackpot's own place is greyed. Cell 6, showing 16, keeps its color.
            Assert.NotEqual(Color.DarkGray, Form1.CardGrid[6].BackColor);
        }

        [Fact]
        public void GetSpinsShowsTheSpinsAndAnswersTheHost()
        {
            Form1 form = Registered();
            Assert.Equal(new[] { "Error - NoSpins Found" }, Click(form.Button_GetSpins));
            Chat("ESP from HOST: SlingoSpins|A=LNOP|" + Zeros + "|0|5|3000");
            // The spin line is held back until the host's timer line for round 5 arrives.
            Assert.Equal(new[] { "Timer Hasn't started yet" }, Click(form.Button_GetSpins));
            Chat("HOST: ** Timer Started for Round 5 - Get Your Spins Now **");
            Click(form.Button_GetSpins);
            Assert.Equal(new[] { "1", "D", "S", "J", "G" }, Spun());
            Assert.Equal("2500", Text(form, "TB_Points")); // halved by the devil, then 1000 for the gold coin
            // This card shows the round on one line, as "Round 5".
            Assert.Equal("Round 5", Text(form, "Label_RoundNumber"));
            Assert.EndsWith("ESP to HOST: Slingo|Spin Taken\r\n", Read("chat.txt"));
            // A second click within the same round asks first, and No is the reply.
            Assert.Equal(new[] { "It is still the same round, Are you sure you want to re-spin ?\r\n(This will not affect any grids already sent to hoster)" },
                         Click(form.Button_GetSpins, DialogResult.No));
            Spins("AQ>?@A", Zeros, 1, 17, 2500);
            // Declining the free spin reports a paid round. Points go from the host's 2500 to
            // 2000, and the F spin raises free spins from 1 to 2.
            Assert.Equal(new[] { "You Currently have 1 FreeSpin\r\nDo you wish to use it for this round ?" }, Click(form.Button_GetSpins, DialogResult.No));
            Assert.EndsWith("ESP to HOST: Slingo|Paid For Round\r\n", Read("chat.txt"));
            Assert.Equal(new[] { "F", "17", "33", "49", "65" }, Spun());
            Assert.Equal("2000", Text(form, "TB_Points"));
            Assert.Equal("2", Text(form, "TB_FreeSpins"));
        }

        [Fact]
        public void GetSpinsChecksTheHostOfTheNewSpinCode()
        {
            // For HOST: characters 1, 4, 8 and 11 are HOST each moved by 42, which "/" (7) gives;
            // "A" (6) is the offset; 2, 3, 5, 10 and 9 are the spins of columns 1 to 5.
            Form1 form = Registered();
            // This code is refused because its host part does not match HOST. Only its last
            // character differs from the code on the next chat line.
            Chat("ESP from HOST: SlingoSpin|r=>y?A/}A@x|" + Zeros + "|2|20|1000");
            Assert.Equal(new[] { "!!! ERROR !!!\r\n Host name does not match " }, Click(form.Button_GetSpins));
            Chat("ESP from HOST: SlingoSpin|r=>y?A/}A@~|" + Zeros + "|2|20|1000");
            // A matching host is still held back until round 20's timer line is in chat.
            Assert.Equal(new[] { "Timer Hasn't started yet" }, Click(form.Button_GetSpins));
            Chat("HOST: ** Timer Started for Round 20 - Get Your Spins Now **");
            // The line carries 2 free spins, so the card uses one without a box and reports
            // FreeSpin Used, leaving 1.
            Assert.Empty(Click(form.Button_GetSpins));
            Assert.EndsWith("ESP to HOST: Slingo|FreeSpin Used\r\n", Read("chat.txt"));
            Assert.Equal(new[] { "1", "17", "33", "49", "65" }, Spun());
            Assert.Equal("1", Text(form, "TB_FreeSpins"));
            // A SlingoSpin line with "00000" shows "00" in each column. The single '1' marks cell
            // 1 as filled by the host, painted with Label_Default's fore color.
            Chat("ESP from HOST: SlingoSpin|00000|1" + Zeros.Substring(1) + "|1|20|9000");
            Click(form.Button_GetSpins);
            Assert.Equal(Enumerable.Repeat("00", 5), Spun());
            Assert.Equal("9000", Text(form, "TB_Points"));
            Assert.Equal(Get<Label>(form, "Label_Default").ForeColor, Form1.CardGrid[1].BackColor);
        }

        [Fact]
        public void MarkingCellsScoresLinesAndTheFullCard()
        {
            Form1 form = Registered();
            // All cells but 1, 13 and 25 are marked; spins J, 17, S, 49, 65 in round 13.
            Spins("AO>N@A", "0" + new string('1', 11) + "0" + new string('1', 11) + "0", 0, 13, 0);
            Click(form.Button_GetSpins);
            // Cell 13 completes row 3, column 3 and the diagonal 5-9-13-17-21.
            Click(Form1.CardGrid[13]); // super joker: +200, 3 lines
            Assert.Equal("3200", Text(form, "TB_Points"));
            // Cell 1 completes row 1 and column 1. The diagonal through 13 still lacks 25.
            Click(Form1.CardGrid[1]); // joker of column 1: +200, 2 lines
            // Cell 25 finishes row 5, column 5 and the diagonal 1-7-13-19-25, and that fills the
            // card.
            Click(Form1.CardGrid[25]); // 65: +200, 3 lines, full card in round 13
            // The last two clicks add 15400 to the 3200.
            Assert.Equal("18600", Text(form, "TB_Points"));
            Assert.EndsWith("ESP to HOST: SlingoGrid:13\r\nESP to HOST: SlingoGrid:1\r\nESP to HOST: SlingoGrid:25\r\n", Read("chat.txt"));
            // The three scoring clicks bring three slingo.wav entries, not one per line.
            Assert.Equal(new[] { "super.wav", "slingo.wav", "slingo.wav", "slingo.wav" }, Played());
        }

        [Fact]
        public void DevilHalvesAndTheAnimatedCherubGivesThePointsBack()
        {
            Form1 form = Registered();
            ToolTip tips = Get<ToolTip>(form, "ToolTip1");
            PictureBox big = Get<PictureBox>(form, "PB_CherubbeatsDevil");
            // 3000 halves evenly to 1500.
            Spins("AL>?@A", Zeros, 0, 1, 3000);
            Click(form.Button_GetSpins);
            Assert.Equal("1500", Text(form, "TB_Points"));
            // 'M' in column 2 first shows as a devil and halves 4000 to 2000.
            Spins("A=M?@A", Zeros, 0, 2, 4000);
            Click(form.Button_GetSpins);
            Assert.Equal("2000", Text(form, "TB_Points"));
            Assert.Equal("Devil", tips.GetToolTip(Form1.PictureSpins[2]));
            // After about 2.5 seconds the large cherub is up. About 2 seconds later it has gone,
            // the tip reads Cherub, and the points are back at 4000.
            Pump(2500);
            Assert.True(big.Visible);
            Pump(2000);
            Assert.False(big.Visible);
            Assert.Equal("Cherub", tips.GetToolTip(Form1.PictureSpins[2]));
            Assert.Equal("4000", Text(form, "TB_Points"));
            // devil.wav plays for each devil shown, then cherub.wav plays at the reveal.
            Assert.Equal(new[] { "devil.wav", "devil.wav", "cherub.wav" }, Played());
        }

        [Fact]
        public void ShortcutButtonsSpeakOrEspTheHost()
        {
            NewWorld();
            Form1 form = Start<Form1>();
            // Before a host is known, Thank you only shows an error.
            Assert.Equal(new[] { "Error, No Host Name" }, Click(form.Button_TY4Hosting));
            Chat("HOST: Todays Slingo Card is |" + Numbers + "|");
            Click(form.Button_Register);
            // With no buttons.txt, WTG leaves no chat line and Thank you is sent to the host by
            // ESP.
            Click(form.Button_WTG);
            Click(form.Button_TY4Hosting);
            // Once buttons.txt holds 10, the three buttons speak as Player, and Thank you names
            // the host.
            File.WriteAllText("buttons.txt", "10");
            Click(form.Button_WTG);
            Click(form.Button_GoodLuck);
            Click(form.Button_TY4Hosting);
            Assert.EndsWith("ESP to HOST: ** Slingo Initialized **\r\nESP to HOST: Thank you for hosting ·\r\nPlayer: WTG ´\r\n" +
                            "Player: Good Luck Everyone ´\r\nPlayer: Thank you for hosting HOST·\r\n", Read("chat.txt"));
        }

        [Fact]
        public void FileMenuResetsAndExits()
        {
            Form1 form = Registered();
            // 'N' is the super joker, and it stays unused.
            Spins("A=N?@A", Zeros, 1, 1, 700); // a super joker, left unused
            Click(form.Button_GetSpins);
            // Yes resets the card right after the question.
            Assert.Equal(new[] { "Are you sure you want to reset ?" }, Answer(form.MI_Reset.PerformClick, DialogResult.Yes));
            Assert.Equal("", Text(form, "TB_HostName"));
            Assert.All(Cells().Concat(Spun()), text => Assert.Equal("", text));
            Assert.Equal(new[] { "0", "0" }, new[] { Text(form, "TB_Points"), Text(form, "TB_FreeSpins") });
            Assert.True(form.Button_Register.Visible && form.Button_Register.Enabled && !form.Button_GetSpins.Enabled);
            // Registering again reads the same card line. The unused super joker does not survive
            // the reset, so cell 1 scores nothing and sends nothing.
            Click(form.Button_Register);
            Click(Form1.CardGrid[1]);
            Assert.Equal("0", Text(form, "TB_Points"));
            Assert.DoesNotContain("SlingoGrid", Read("chat.txt"));
            // Exit disposes the form, and the close writes stop.
            form.MI_Exit.PerformClick();
            Assert.True(form.IsDisposed);
            Assert.EndsWith("stop\n", Read("dapi.log"));
        }

        [Fact]
        public void SettingsMenuTogglesAndEditsTheSounds()
        {
            Form1 form = Registered();
            GroupBox panel = Get<GroupBox>(form, "GB_SoundSettings");
            File.WriteAllText("boing.wav", "");
            form.MI_AlwaysOnTop.PerformClick();
            Assert.True(form.TopMost);
            // Each toggle rewrites MiniSlingoCard.hsf at once.
            Assert.Contains("\nAlways On Top = True\n", Read("MiniSlingoCard.hsf"));
            form.MI_Animation.PerformClick();
            form.MI_PlaySounds.PerformClick();
            // ReName Windows is saved between Always On Top and Devil Animation.
            Assert.Contains("\nAlways On Top = True\nReName Windows = False\nDevil Animation = False\nAll Sounds = False\n", Read("MiniSlingoCard.hsf"));
            form.MI_EditSounds.PerformClick();
            Assert.True(panel.Visible);
            // On this card Button_Sound2 picks the super sound. Answer fills the file dialog with
            // the full path.
            Click(Get<Button>(form, "Button_Sound2"), Path.GetFullPath("boing.wav"));
            Assert.Equal(Path.GetFullPath("boing.wav"), Text(form, "TB_SuperSound"));
            Click(Get<Button>(form, "Button_Test0"));
            // sounds.txt holds the chosen file and then devil.wav from Test0, although All Sounds
            // is off.
            Assert.Equal(new[] { "boing.wav", "devil.wav" }, Played());
            Assert.Equal(new[] { "Are you sure you want to reset the sounds?" }, Click(form.Button_DefaultSounds, DialogResult.Yes));
            Assert.Equal("super.wav", Text(form, "TB_SuperSound"));
            Click(form.Button_ExitSounds);
            Assert.False(panel.Visible);
            // Closing the panel saves Wav 2 back as its default name.
            Assert.Contains("\nWav 2 = super.wav\n", Read("MiniSlingoCard.hsf"));
        }

        [Fact]
        public void PicturesCanBeHiddenChangedAndReset()
        {
            NewWorld();
            using (var picture = new Bitmap(4, 4))
                picture.Save("pic.png", System.Drawing.Imaging.ImageFormat.Png);
            // Text under a picture name, so loading it as a picture fails.
            File.WriteAllText("bad.jpg", "not a picture");
            Form1 form = Start<Form1>();
            PictureBox big = Get<PictureBox>(form, "PB_CherubbeatsDevil");
            form.MI_Pictures.PerformClick();
            Assert.Equal("Show Pictures", form.MI_Pictures.Text);
            // Hiding the pictures sets the form's width to GB_FullSize's left edge and saves Size
            // = Small.
            Assert.Equal(Get<GroupBox>(form, "GB_FullSize").Location.X, form.Width);
            Assert.Contains("\nSize = Small\n", Read("MiniSlingoCard.hsf"));
            // No declines the default image, then pic.png is chosen and kept as
            // MiniSlingoPic3.jpg.
            DoubleClick(Get<PictureBox>(form, "PB_GamePics3"), DialogResult.No, Path.GetFullPath("pic.png"));
            Assert.True(File.Exists("MiniSlingoPic3.jpg"));
            // The question box comes first, so only the last box is checked.
            Assert.Equal("Error, Invalid Picture File", DoubleClick(Get<PictureBox>(form, "PB_GamePics4"), DialogResult.No, Path.GetFullPath("bad.jpg")).Last());
            // Yes returns picture 3 to its default and deletes the kept copy.
            DoubleClick(Get<PictureBox>(form, "PB_GamePics3"), DialogResult.Yes);
            Assert.False(File.Exists("MiniSlingoPic3.jpg"));
            Assert.Same(Get<PictureBox>(form, "PB_Default3").Image, Get<PictureBox>(form, "PB_GamePics3").Image);
            // Another program has the chosen file open for reading.
            using (new FileStream("pic.png", FileMode.Open, FileAccess.Read, FileShare.Read))
                Answer(form.MI_ChangeBigPic.PerformClick, DialogResult.No, Path.GetFullPath("pic.png"));
            // The copy is made even while another program has the chosen file open for reading.
            Assert.True(File.Exists("MiniSlingoPic0.jpg"));
            Assert.NotSame(Get<PictureBox>(form, "PB_Default0").Image, big.Image);
            // Here only the hiding of the large cherub afterwards is checked, not how long it
            // showed.
            form.MI_LargeCherub.PerformClick();
            Assert.False(big.Visible);
            // Yes to default pictures deletes the kept large cherub and restores the default
            // image.
            Answer(form.MI_DefaultPics.PerformClick, DialogResult.Yes);
            Assert.False(File.Exists("MiniSlingoPic0.jpg"));
            Assert.Same(Get<PictureBox>(form, "PB_Default0").Image, big.Image);
        }

        [Fact]
        public void DoubleClickingTheLargeCherubAsksAndTheCardGoesOn()
        {
            NewWorld();
            using (var picture = new Bitmap(4, 4))
                picture.Save("MiniSlingoPic0.jpg", System.Drawing.Imaging.ImageFormat.Jpeg);
            Form1 form = Start<Form1>();
            // Double-clicking the large cherub asks first. Yes deletes the kept picture, and the
            // form stays open.
            Assert.Equal(new[] { "Do you want to use the default image ?" }, DoubleClick(Get<PictureBox>(form, "PB_CherubbeatsDevil"), DialogResult.Yes));
            Assert.False(File.Exists("MiniSlingoPic0.jpg"));
            Assert.Contains(form, Application.OpenForms.Cast<Form>());
        }

        [Fact]
        public void SettingsFileAndPicturesAreReadAtStart()
        {
            NewWorld();
            // Always On Top, Devil Animation and Size are set here. Play Sound 1 = False unchecks
            // the cherub sound box, and Wav 2 sets the super sound.
            File.WriteAllText("MiniSlingoCard.hsf", "\nAlways On Top = True\nDevil Animation = False\nSize = Small\nPlay Sound 1 = False\nWav 2 = boing.wav\n");
            using (var picture = new Bitmap(4, 4)) {
                // Pictures 0 and 1 are both valid JPEGs. They differ only in how another program
                // holds them open below.
                picture.Save("MiniSlingoPic0.jpg", System.Drawing.Imaging.ImageFormat.Jpeg);
                picture.Save("MiniSlingoPic1.jpg", System.Drawing.Imaging.ImageFormat.Jpeg);
            }
            // Text under a picture name, so picture 2 fails to load.
            File.WriteAllText("MiniSlingoPic2.jpg", "not a picture");
            // The form is built before the files are opened, and shown inside the using block so
            // Load meets the locks.
            Form1 form = new Form1();
            // Another program holds picture 0 locked and has picture 1 open for reading.
            using (new FileStream("MiniSlingoPic0.jpg", FileMode.Open, FileAccess.Read, FileShare.None))
            using (new FileStream("MiniSlingoPic1.jpg", FileMode.Open, FileAccess.Read, FileShare.Read))
                Assert.Equal(new[] { "Large Cherub", "Cherub" }.Select(name => "The custom picture for the " + name + " Is invalid\r\nUsing default image instead\r\n\r\nWould you like to delete the file?"),
                             Answer(form.Show, DialogResult.No, DialogResult.Yes));
            // The box for the locked Large Cherub comes first, and No keeps its file while the
            // default image is shown. Picture 1, only being read elsewhere, still loads. The box
            // for picture 2 gets Yes, which deletes it.
            Assert.True(File.Exists("MiniSlingoPic0.jpg"));
            Assert.Same(Get<PictureBox>(form, "PB_Default0").Image, Get<PictureBox>(form, "PB_CherubbeatsDevil").Image);
            Assert.False(File.Exists("MiniSlingoPic2.jpg"));
            Assert.Same(Get<PictureBox>(form, "PB_Default2").Image, Get<PictureBox>(form, "PB_GamePics2").Image);
            Assert.NotSame(Get<PictureBox>(form, "PB_Default1").Image, Get<PictureBox>(form, "PB_GamePics1").Image);
            Assert.True(form.TopMost);
            Assert.False(form.MI_Animation.Checked || Get<CheckBox>(form, "CB_CherubSound").Checked);
            Assert.Equal("Show Pictures", form.MI_Pictures.Text);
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
            Assert.Contains("\nReName Windows = True\n", Read("MiniSlingoCard.hsf"));
        }

        [Fact]
        public void WorldRefreshListsAndRenamesTheAvatars()
        {
            NewWorld();
            // Renaming is on before start, so Load both lists and renames the avatars.
            File.WriteAllText("MiniSlingoCard.hsf", "\nReName Windows = True\n");
            Write("avatars.txt", "Al", "PlayerOn", "Bartholomew");
            // PlayerOn's title already has a VZ prefix and a 9th ordinal, which renaming replaces.
            Write("titles.txt", "PlayerOn\tVZ |-| 9th Logged in - x");
            Form1 form = Start<Form1>();
            // Each box names an avatar by login order. With three avatars, boxes 4 and 5 stay
            // empty and their radio buttons are disabled.
            Assert.Equal(new[] { "1st in - Al", "2nd in - PlayerOn", "3rd in - Bartholomew", "", "" },
                         new[] { "TextBox11", "TextBox12", "TextBox13", "TextBox14", "TextBox15" }.Select(name => Text(form, name)));
            Assert.False(form.RadioButton4.Enabled || form.RadioButton5.Enabled);
            Write("avatars.txt", "Al", "PlayerOn", "Bartholomew", "Dave", "Eve");
            // Refresh reads avatars.txt again, now with five avatars.
            Click(form.Button_dapiRefresh);
            Assert.Equal("5th in - Eve", Text(form, "TextBox15"));
            Assert.True(form.RadioButton1.Enabled && form.RadioButton5.Enabled);
            // Each title is rewritten as prefix, " |-| ", ordinal, " Logged in - " and name.
            // PlayerOn keeps its VZ prefix while 9th becomes 2nd, and the others get "VZones - "
            // and their name.
            Assert.Equal("Al\tVZones - Al |-| 1st Logged in - Al\nPlayerOn\tVZ |-| 2nd Logged in - PlayerOn\n" +
                         "Bartholomew\tVZones - Bartholomew |-| 3rd Logged in - Bartholomew\nDave\tVZones - Dave |-| 4th Logged in - Dave\n" +
                         "Eve\tVZones - Eve |-| 5th Logged in - Eve\n", Read("titles.txt"));
        }

        [Fact]
        public void RadioButtonsChooseTheAvatarAndThePanelHides()
        {
            NewWorld();
            Write("avatars.txt", "Alice001", "Bobby002");
            // buttons.txt holds 10 so that WTG speaks in chat.
            Write("buttons.txt", "10");
            Form1 form = Start<Form1>();
            GroupBox panel = Get<GroupBox>(form, "GB_WindowSelect");
            // RadioButton1 makes Alice001 speak, and RadioButton6 switches to Bobby002, as the two
            // chat lines show.
            Click(form.RadioButton1);
            Click(form.Button_WTG);
            Click(form.RadioButton6);
            Click(form.Button_WTG);
            Assert.Equal("Alice001: WTG ´\r\nBobby002: WTG ´\r\n", Read("chat.txt"));
            // Go to the game card hides the panel, and the View menu shows it again.
            Click(form.Button_GoToGameCard);
            Assert.False(panel.Visible);
            form.MI_ViewWindowSelect.PerformClick();
            Assert.True(panel.Visible);
        }
    }
}
