Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'affiche le nom du jeu et son auteur
        Label1.Text = My.Application.Info.Title & " par " & My.Application.Info.CompanyName
    End Sub
End Class
