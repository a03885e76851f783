''' <summary>
''' About box opened by 帮助>关于本程序. It shows the program's name and version as the main window's
''' title carries them.
''' </summary>
Public Class FrmAbout

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblName.Text = My.Forms.FrmMain.Text
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.Close()
    End Sub
End Class
