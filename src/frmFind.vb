Public Class frmFind

    Private Sub frmFind_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtFind.Text = strFound
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' frmMain turns an empty entry into "None" and saves it in the registry.
        strFound = txtFind.Text.Trim
        Me.Close()
    End Sub
End Class
