''' <summary>
''' The About window: the program's name and version, and a button to close it.
''' </summary>
Public Class Paint_About

    Private Sub Paint_About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lab_name.Text = My.Application.Info.Title & vbCrLf & "版本 " & My.Application.Info.Version.ToString
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Me.Close()
    End Sub
End Class
