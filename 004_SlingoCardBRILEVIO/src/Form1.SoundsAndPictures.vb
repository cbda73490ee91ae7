' Handles the form's sound and picture options and keeps them in the plain-text file
' SlingoCard.hsf under DefaultPath. Menu items, buttons and check boxes change state and then call
' SaveSettings, which writes every setting through RichTextBox1 as a text buffer; LoadSettings
' reads the file back into the same buffer and finds each setting by searching for its line. Seven
' sound slots pair the TB_Sounds path boxes with the PlaySoundsYN check boxes, and PlayWav plays a
' slot's file. Seven GamePics can each be replaced by a user image stored as SlingoPic plus index
' .jpg, or reset from DefaultPictures. MI_Pictures.Text doubles as the stored flag for the full or
' small window size.
Imports System.IO
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flips the sound master switch and saves at once, so the settings file always matches the
    ''' menu.
    ''' </summary>
    Private Sub MI_PlaySounds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MI_PlaySounds.Click
        If MI_PlaySounds.Checked = True Then
            MI_PlaySounds.Checked = False
        Else
            MI_PlaySounds.Checked = True
        End If
        SaveSettings()
    End Sub

#Region "Sound Methods/Properties"
    ''' <summary>
    ''' Returns True only when PlaySound reports success; a failing call or an exception both give
    ''' False.
    ''' </summary>
    Private Function PlayWav(ByVal fileFullPath As String) As Boolean

        ' A value with no slash or backslash counts as a bare file name and is looked up in
        ' DefaultPath; the default sound names are stored this way.
        If InStr(fileFullPath, "\") = 0 And InStr(fileFullPath, "/") = 0 Then
            ' if only the file name is given
            ' then append the default file location
            fileFullPath = DefaultPath & "\" & fileFullPath
        End If

        ' Stays 0 if PlaySound throws, so the exception path ends in the False branch below.
        Dim ReturnVal As Integer = 0

        '------------------------------------------
        '  calls the API function PlaySound
        '------------------------------------------
        Try
            ' SND_FILENAME makes PlaySound treat the string as a file path, and SND_ASYNC returns
            ' without waiting for the sound to finish.
            ReturnVal = PlaySound(fileFullPath, 0, SND_ASYNC Or SND_FILENAME)
        Catch
            ' could be thrown if filename or filepath were invalid
        End Try

        If ReturnVal = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

#End Region

    ''' <summary>
    ''' Shows the sound settings panel; it stays open until Button_ExitSounds hides it and saves.
    ''' </summary>
    Private Sub MI_EditSounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_EditSounds.Click
        GB_SoundSettings.BringToFront()
        GB_SoundSettings.Enabled = True
        GB_SoundSettings.Visible = True
    End Sub

    ''' <summary>
    ''' Edits to the sound text boxes and check boxes reach the file here, or at any other
    ''' SaveSettings call.
    ''' </summary>
    Private Sub Button_ExitSounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ExitSounds.Click
        GB_SoundSettings.SendToBack()
        GB_SoundSettings.Enabled = False
        GB_SoundSettings.Visible = False
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Resets the seven boxes to bare file names, which PlayWav resolves in DefaultPath; nothing is
    ''' saved until the panel is closed.
    ''' </summary>
    Private Sub Button_DefaultSounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DefaultSounds.Click
        If MsgBox("Are you sure you want to reset the sounds?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            TB_DevilSound.Text = "devil.wav"
            TB_CherubSound.Text = "cherub.wav"
            TB_GoldSound.Text = "gold.wav"
            TB_SuperSound.Text = "super.wav"
            TB_JokerSound.Text = "joker.wav"
            TB_FreeSound.Text = "free.wav"
            TB_SlingoSound.Text = "slingo.wav"
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only for controls whose Click is attached to it at run
    ''' time.
    ''' </summary>
    Private Sub FindFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Mid from position 13 takes the rest of the control's name, which must convert with CInt
        ' to an index into TB_Sounds.
        Dim cnt As Integer = CInt(Mid(CType(sender, Control).Name, 13))
        Dim getfile As New OpenFileDialog()
        ' A name with no backslash is prefixed with DefaultPath so the dialog opens on the default
        ' file.
        If InStr(TB_Sounds(cnt).Text, "\") = 0 Then
            getfile.FileName = DefaultPath & "\" & TB_Sounds(cnt).Text
        Else
            getfile.FileName = TB_Sounds(cnt).Text
        End If
        getfile.DefaultExt = "*.wav"
        getfile.Filter = "Wav Files|*.wav"
        ' The chosen full path replaces the box's text and is played at once as a preview; PlayWav
        ' then uses the path unchanged.
        If getfile.ShowDialog() = Windows.Forms.DialogResult.OK And getfile.FileName.Length > 0 Then
            TB_Sounds(cnt).Text = getfile.FileName
            PlayWav(TB_Sounds(cnt).Text)
        End If
    End Sub

    Private Sub TestSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The name's text from character 12 on is the slot number; a name whose twelfth character
        ' onward reads 3 plays TB_Sounds(3).
        Dim cnt As Integer = CInt(Mid(CType(sender, Control).Name, 12))
        PlayWav(TB_Sounds(cnt).Text)
    End Sub

    ''' <summary>
    ''' Writes one "key = value" line per setting, each ended by vbLf, with keys spelled exactly as
    ''' LoadSettings searches for them.
    ''' </summary>
    Private Function SaveSettings()
        RichTextBox1.Clear()
        RichTextBox1.Text = " * Slingo Player Card Settings File * " & vbLf
        RichTextBox1.AppendText("Always On Top = " & MI_AlwaysOnTop.Checked.ToString & vbLf)
        RichTextBox1.AppendText("ReName Windows = " & CB_RenameWindows.Checked.ToString & vbLf)
        RichTextBox1.AppendText("Devil Animation = " & MI_Animation.Checked.ToString & vbLf)
        RichTextBox1.AppendText("All Sounds = " & MI_PlaySounds.Checked.ToString & vbLf)
        ' The menu text shows the action available, so "Hide Pictures" means the window is
        ' currently full size.
        If MI_Pictures.Text = "Hide Pictures" Then
            RichTextBox1.AppendText("Size = Full" & vbLf)
        Else
            RichTextBox1.AppendText("Size = Small" & vbLf)
        End If
        ' Slots 0 to 6 give one check-box line and one path line each, fourteen lines in all.
        For i As Integer = 0 To 6
            RichTextBox1.AppendText("Play Sound " & i.ToString & " = " & PlaySoundsYN(i).Checked.ToString & vbLf)
            RichTextBox1.AppendText("Wav " & i.ToString & " = " & TB_Sounds(i).Text & vbLf)
        Next
        ' Overwrites the whole file with the buffer as plain text.
        RichTextBox1.SaveFile(DefaultPath & "\SlingoCard.hsf", RichTextBoxStreamType.PlainText)
    End Function

    ''' <summary>
    ''' Each setting is found by a substring search, so line order does not matter and a missing
    ''' line falls back to a default.
    ''' </summary>
    Private Function LoadSettings()
        RichTextBox1.LoadFile(DefaultPath & "\SlingoCard.hsf", RichTextBoxStreamType.PlainText)
        ' Wrapping the key in vbLf on both sides matches a whole line only; the header line
        ' written first means even the first setting has a vbLf before it.
        If InStr(RichTextBox1.Text, vbLf & "Always On Top = True" & vbLf) > 0 Then
            MI_AlwaysOnTop.Checked = True
            Me.TopMost = True
        Else
            MI_AlwaysOnTop.Checked = False
            Me.TopMost = False
        End If
        If InStr(RichTextBox1.Text, vbLf & "ReName Windows = True" & vbLf) > 0 Then
            CB_RenameWindows.Checked = True
        Else
            CB_RenameWindows.Checked = False
        End If
        ' These three test for "False", so a missing line leaves the feature on, while Always On
        ' Top and ReName Windows test for "True" and default to off.
        If InStr(RichTextBox1.Text, vbLf & "Devil Animation = False" & vbLf) > 0 Then
            MI_Animation.Checked = False
        Else
            MI_Animation.Checked = True
        End If
        If InStr(RichTextBox1.Text, vbLf & "All Sounds = False" & vbLf) > 0 Then
            MI_PlaySounds.Checked = False
        Else
            MI_PlaySounds.Checked = True
        End If
        ' The small size cuts the window at GB_FullSize's left edge, hiding that group; full size
        ' widens it to include the group.
        If InStr(RichTextBox1.Text, vbLf & "Size = Small" & vbLf) > 0 Then
            MI_Pictures.Text = "Show Pictures"
            Me.Size = New Size(GB_FullSize.Location.X, Me.Size.Height)
        Else
            MI_Pictures.Text = "Hide Pictures"
            Me.Size = New Size(GB_FullSize.Location.X + GB_FullSize.Width, Me.Size.Height)
        End If
        Dim start As Integer
        Dim er As Integer
        For i As Integer = 0 To 6
            ' A missing "Play Sound" line leaves that slot enabled.
            If InStr(RichTextBox1.Text, vbLf & "Play Sound " & i.ToString & " = False" & vbLf) > 0 Then
                PlaySoundsYN(i).Checked = False
            Else
                PlaySoundsYN(i).Checked = True
            End If
            ' InStr returns the position of the leading vbLf; if the path line is missing, the box
            ' keeps its current text.
            start = InStr(RichTextBox1.Text, vbLf & "Wav " & i.ToString & " = ")
            If start > 0 Then
                ' The vbLf plus "Wav n = " is 9 characters for a single-digit n, so a vbLf at 100
                ' puts the path's first character at 109.
                start = start + 9
                ' The path runs up to, not including, the next vbLf; one is added for the last
                ' line, whose vbLf LoadFile may drop.
                er = InStr(start, RichTextBox1.Text & vbLf, vbLf)
                TB_Sounds(i).Text = Mid(RichTextBox1.Text, start, er - start)
            End If
        Next
    End Function

#Region "Picture Methods/Properties"
    ''' <summary>
    ''' Toggles between the two widths used by LoadSettings and saves the new size.
    ''' </summary>
    Private Sub MI_Pictures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Pictures.Click
        If MI_Pictures.Text = "Hide Pictures" Then
            MI_Pictures.Text = "Show Pictures"
            Me.Size = New Size(GB_FullSize.Location.X, Me.Size.Height)
        Else
            MI_Pictures.Text = "Hide Pictures"
            Me.Size = New Size(GB_FullSize.Location.X + GB_FullSize.Width, Me.Size.Height)
        End If
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Each label gets a heading and a description separated by a line break.
    ''' </summary>
    Private Function SetLabels()
        Label_Devil.Text = "DEVIL:" & vbCrLf & "This mean creature will steal half of your points"
        Label_Cherub.Text = "CHERUB:" & vbCrLf & "Randomly appears to scare away a Devil"
        Label_Super.Text = "SUPER JOKER:" & vbCrLf & "This is used to fill any spot anywhere on the card, It is always used 1st"
        Label_Joker.Text = "JOKER:" & vbCrLf & "This can be used to fill any spot in that column"
        Label_Gold.Text = "GOLD COIN:" & vbCrLf & "Each of these earns you 1,000 Points"
        Label_Free.Text = "FREE SPIN:" & vbCrLf & "These are saved for rounds 17 to 20 so you do not have to pay"
    End Function

    ''' <summary>
    ''' Saves on every click so the rename option is kept in the file.
    ''' </summary>
    Private Sub CB_RenameWindows_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_RenameWindows.Click
        SaveSettings()
    End Sub

    Private Function SetDefaultPic(ByVal Pic As Integer)
        Select Case Pic
            Case 0
            Case 1
            Case 2
        End Select
    End Function

    ''' <summary>
    ''' Yes restores the default picture, No lets the user pick an image file, and Cancel leaves the
    ''' picture unchanged.
    ''' </summary>
    Private Sub GamePics_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The picture's place in GamePics is the index into DefaultPictures and its file's number.
        Dim indx As Integer = Array.IndexOf(GamePics, sender)
        Select Case MsgBox("Do you want to use the default image ?", MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes
                ' Deleting the stored copy makes the default image the one kept for this slot.
                If File.Exists(DefaultPath & "\SlingoPic" & indx.ToString & ".jpg") Then
                    File.Delete(DefaultPath & "\SlingoPic" & indx.ToString & ".jpg")
                End If
                ' Default pictures in this handler are centred, while user images are stretched.
                GamePics(indx).Image = DefaultPictures(indx).Image
                GamePics(indx).SizeMode = PictureBoxSizeMode.CenterImage
            Case MsgBoxResult.No
                Dim ofd As New OpenFileDialog()
                ofd.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*"
                ofd.FilterIndex = 1
                If ofd.ShowDialog() = Windows.Forms.DialogResult.OK And ofd.FileName.Length > 0 Then
                    Dim fs As FileStream = Nothing
                    Try
                        ' Opened read-only so the chosen file itself is never changed.
                        fs = New FileStream(ofd.FileName, FileMode.Open, FileAccess.Read)
                        Dim thisImage As Image
                        thisImage = Image.FromStream(fs)
                        ' Saves a JPEG copy under SlingoPic plus the index, then shows a copy of
                        ' the image loaded back from it, so the display matches what is stored
                        ' and needs no open stream.
                        thisImage.Save(Path.Combine(DefaultPath, "SlingoPic" & indx.ToString & ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                        ' The source stream and image are released before the saved copy is opened
                        ' again.
                        fs.Close()
                        thisImage.Dispose()

                        fs = New FileStream(DefaultPath & "\SlingoPic" & indx.ToString & ".jpg", FileMode.Open)
                        Using savedImage As Image = Image.FromStream(fs)
                            thisImage = New Bitmap(savedImage)
                        End Using
                        fs.Close()

                        ' The new Bitmap is independent of the now closed stream.
                        GamePics(indx).Image = thisImage
                        GamePics(indx).SizeMode = PictureBoxSizeMode.StretchImage
                    Catch ex As Exception
                        ' A file that fails to load or save leaves the current picture unchanged.
                        If fs IsNot Nothing Then fs.Close()
                        MsgBox("Error, Invalid Picture File")
                    End Try
                End If
            Case MsgBoxResult.Cancel
        End Select
    End Sub

    ''' <summary>
    ''' Works like the double-click handler but always on slot 0, and also shows PB_CherubbeatsDevil
    ''' for 2 seconds after a change.
    ''' </summary>
    Private Sub MI_ChangeBigPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ChangeBigPic.Click
        Select Case MsgBox("Do you want to use the default image ?", MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes
                If File.Exists(DefaultPath & "\SlingoPic0.jpg") Then
                    File.Delete(DefaultPath & "\SlingoPic0.jpg")
                End If
                ' Unlike the double-click reset, slot 0 is stretched here.
                GamePics(0).Image = DefaultPictures(0).Image
                GamePics(0).SizeMode = PictureBoxSizeMode.StretchImage
                PB_CherubbeatsDevil.BringToFront()
                PB_CherubbeatsDevil.Visible = True
                ' Refresh and DoEvents paint the picture before the 2 second Sleep blocks the UI thread.
                Me.Refresh()
                Application.DoEvents()
                Thread.Sleep(2000)
                PB_CherubbeatsDevil.SendToBack()
                PB_CherubbeatsDevil.Visible = False
            Case MsgBoxResult.No
                Dim ofd As New OpenFileDialog()
                ofd.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*"
                ofd.FilterIndex = 1
                If ofd.ShowDialog() = Windows.Forms.DialogResult.OK And ofd.FileName.Length > 0 Then
                    Dim fs As FileStream = Nothing
                    Try
                        fs = New FileStream(ofd.FileName, FileMode.Open, FileAccess.Read)
                        Dim thisImage As Image
                        thisImage = Image.FromStream(fs)
                        thisImage.Save(Path.Combine(DefaultPath, "SlingoPic0.jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                        fs.Close()
                        thisImage.Dispose()
                        ' A copy of the saved picture is shown: an image read from a stream needs
                        ' that stream open.
                        fs = New FileStream(DefaultPath & "\SlingoPic0.jpg", FileMode.Open)
                        Using savedImage As Image = Image.FromStream(fs)
                            thisImage = New Bitmap(savedImage)
                        End Using
                        fs.Close()
                        GamePics(0).Image = thisImage
                        GamePics(0).SizeMode = PictureBoxSizeMode.StretchImage
                        PB_CherubbeatsDevil.BringToFront()
                        PB_CherubbeatsDevil.Visible = True
                        ' Refresh and DoEvents make the picture paint before Sleep blocks the UI
                        ' thread for 2 seconds; without them nothing would appear.
                        Me.Refresh()
                        Application.DoEvents()
                        Thread.Sleep(2000)
                        PB_CherubbeatsDevil.SendToBack()
                        PB_CherubbeatsDevil.Visible = False
                    Catch ex As Exception
                        If fs IsNot Nothing Then fs.Close()
                        MsgBox("Error, Invalid Picture File")
                    End Try
                End If
            Case MsgBoxResult.Cancel
        End Select
    End Sub


    ''' <summary>
    ''' Resets all seven slots, taking both image and size mode from DefaultPictures and deleting
    ''' each stored copy.
    ''' </summary>
    Private Sub MI_DefaultPics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_DefaultPics.Click
        If MsgBox("Are you sure you want to reset all pictures to defaults?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For i As Integer = 0 To 6
                GamePics(i).Image = DefaultPictures(i).Image
                GamePics(i).SizeMode = DefaultPictures(i).SizeMode
                If File.Exists(DefaultPath & "\SlingoPic" & i.ToString & ".jpg") Then
                    File.Delete(DefaultPath & "\SlingoPic" & i.ToString & ".jpg")
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows PB_CherubbeatsDevil on top for 2 seconds, then hides it again.
    ''' </summary>
    Private Sub MI_LargeCherub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_LargeCherub.Click
        PB_CherubbeatsDevil.BringToFront()
        PB_CherubbeatsDevil.Visible = True
        ' Refresh and DoEvents paint the picture before the 2 second Sleep blocks the UI thread.
        Me.Refresh()
        Application.DoEvents()
        Thread.Sleep(2000)
        PB_CherubbeatsDevil.SendToBack()
        PB_CherubbeatsDevil.Visible = False
    End Sub


#End Region

End Class
