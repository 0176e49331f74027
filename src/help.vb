' Shows the program's built-in HTML help pages in the wb browser control, switching pages when one
' of the topic link labels is clicked and saving user settings when the window closes. Option
' Compare Text makes the Select Case below match label text without regard to case.
Option Compare Text

Public Class help

    Dim title As String = "Image Batch Converter"

    Private Sub help_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Try
            ' The Introduction page is shown first, and any load error is reported in a message
            ' box while the form stays open.
            wb.DocumentText = My.Resources.help_Intro
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, title)
        End Try
    End Sub

    Private Sub help_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' This runs on every close, whether from the toolbar button or the window's own controls.
        My.Settings.Save()
    End Sub

    Private Sub tb_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_Close.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, title)
        End Try
    End Sub

    Private Sub lbl_Intro_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MsgBox(sender.tostring)
    End Sub


    ''' <summary>
    ''' One handler serves all seven topic labels and picks the page by the clicked label's visible
    ''' text, so any text that matches no Case leaves the current page shown.
    ''' </summary>
    Private Sub lbl_Intro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Intro.Click, lbl_SelImages.Click, lbl_Dest.Click, lbl_Resize.Click, lbl_AddText.Click, lbl_Conv.Click, lbl_Notes.Click
        Dim lbl As LinkLabel = sender
        Select Case lbl.Text
            Case "Introduction"
                wb.DocumentText = My.Resources.help_Intro
            Case "Image Selection Tab"
                wb.DocumentText = My.Resources.help_AddImages
            Case "Destination Tab"
                wb.DocumentText = My.Resources.help_Format
            Case "Resizing and Effects Tab"
                wb.DocumentText = My.Resources.help_FX
            Case "Adding Text"
                wb.DocumentText = My.Resources.help_Text
            Case "Converting the Images"
                wb.DocumentText = My.Resources.help_Convert
            Case "Notes, Credits, Etc"
                wb.DocumentText = My.Resources.help_Notes

        End Select
    End Sub
End Class
