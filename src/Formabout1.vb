''' <summary>
''' Version window: the program's name and the version of its assembly.
''' </summary>
Public Class Formabout1

    Private Sub Formabout1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "バージョン " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Dispose()
    End Sub
End Class
