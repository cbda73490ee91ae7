' Menu handlers that let the player replace the large picture in slot 0, reset all seven board
' pictures, or briefly show the cherub picture. GamePics holds the pictures on the board and
' DefaultPictures holds the built-in ones, slot for slot. A custom picture is stored as
' MiniSlingoPic0.jpg in DefaultPath; restoring a default deletes that file. Each handler that
' shows the cherub picture blocks the UI thread for two seconds.
Imports System.IO
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Shared DefaultPath As String
    ''' <summary>
    ''' Declared with upper bound 6, so each array has seven slots, indexed 0 to 6; they are Shared,
    ''' so every Form1 instance uses the same arrays.
    ''' </summary>
    Public Shared GamePics(6) As PictureBox
    Public Shared DefaultPictures(6) As PictureBox

    Private Sub MI_ChangeBigPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ChangeBigPic.Click
        ' Cancel matches no Case, so it leaves the picture and the saved file unchanged.
        Select Case MsgBox("Do you want to use the default image ?", MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes
                'use default image
                If File.Exists(DefaultPath + "\" + "MiniSlingoPic0.jpg") Then
                    File.Delete(DefaultPath + "\" + "MiniSlingoPic0.jpg")
                End If
                GamePics(0).Image = DefaultPictures(0).Image
                GamePics(0).SizeMode = PictureBoxSizeMode.StretchImage
                'show the pic for two seconds
                PB_CherubbeatsDevil.BringToFront()
                PB_CherubbeatsDevil.Visible = True
                ' Refresh and DoEvents paint it now, because the sleep below blocks the UI thread
                ' and the picture would otherwise never be drawn.
                Me.Refresh()
                Application.DoEvents()
                Thread.Sleep(2000)
                PB_CherubbeatsDevil.SendToBack()
                PB_CherubbeatsDevil.Visible = False
            Case MsgBoxResult.No
                Dim dlg As New OpenFileDialog()
                dlg.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*"
                dlg.FilterIndex = 1
                ' Cancelling the dialog returns a result other than OK, so nothing is loaded.
                If dlg.ShowDialog() = DialogResult.OK And dlg.FileName.Length > 0 Then
                    Dim fs As FileStream = Nothing
                    Try
                        fs = New FileStream(dlg.FileName, FileMode.Open, FileAccess.Read)
                        Dim NewPic As Image = Image.FromStream(fs)
                        ' The picture is re-encoded as JPEG whatever its source format, and it
                        ' overwrites any earlier custom picture for slot 0.
                        NewPic.Save(Path.Combine(DefaultPath, "MiniSlingoPic0.jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                        ' The source stream is closed and the decoded image disposed before the
                        ' saved copy is reopened, so neither is held any longer.
                        fs.Close()
                        NewPic.Dispose()
                        ' Reloads the saved JPEG copy so the board shows the same image later
                        ' sessions will load. A copy of it is kept: an image read from a stream
                        ' needs that stream open.
                        fs = New FileStream(DefaultPath + "\" + "MiniSlingoPic0.jpg", FileMode.Open)
                        Using SavedPic As Image = Image.FromStream(fs)
                            NewPic = New Bitmap(SavedPic)
                        End Using
                        fs.Close()
                        GamePics(0).Image = NewPic
                        GamePics(0).SizeMode = PictureBoxSizeMode.StretchImage
                        'show the pic for two seconds
                        PB_CherubbeatsDevil.BringToFront()
                        PB_CherubbeatsDevil.Visible = True
                        Me.Refresh()
                        Application.DoEvents()
                        Thread.Sleep(2000)
                        PB_CherubbeatsDevil.SendToBack()
                        PB_CherubbeatsDevil.Visible = False
                    Catch ex As Exception
                        If fs IsNot Nothing Then
                            fs.Close()
                        End If
                        MsgBox("Error, Invalid Picture File")
                        Exit Sub
                    End Try
                End If
        End Select
    End Sub

    Private Sub MI_DefaultPics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_DefaultPics.Click
        If MsgBox("Are you sure you want to reset all pictures to defaults?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The loop runs over all seven slots, matching the arrays' bounds.
            For i As Integer = 0 To 6
                'use default image
                GamePics(i).Image = DefaultPictures(i).Image
                ' Each slot takes the size mode of its default picture, whereas a custom slot 0
                ' picture is always stretched.
                GamePics(i).SizeMode = DefaultPictures(i).SizeMode
                If File.Exists(DefaultPath + "\" + "MiniSlingoPic" + i.ToString + ".jpg") Then
                    File.Delete(DefaultPath + "\" + "MiniSlingoPic" + i.ToString + ".jpg")
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Shows the same two-second cherub display as the picture change does, without changing any
    ''' picture.
    ''' </summary>
    Private Sub MI_LargeCherub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_LargeCherub.Click
        PB_CherubbeatsDevil.BringToFront()
        PB_CherubbeatsDevil.Visible = True
        Me.Refresh()
        Application.DoEvents()
        Thread.Sleep(2000)
        PB_CherubbeatsDevil.SendToBack()
        PB_CherubbeatsDevil.Visible = False
    End Sub
End Class
