''' <summary>
''' The About dialog: the program's title and version. OK closes it through its DialogResult.
''' </summary>
Public Class Form3
    Private Sub Form3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        LabelTitle.Text = My.Application.Info.Title
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub
End Class
