Public Class frmAbout

    ''' <summary>
    ''' Set by the caller before ShowDialog.
    ''' </summary>
    Public strSoftwareName As String
    Public strCompanyName As String

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "About " & strSoftwareName
        lblSoftwareName.Text = strSoftwareName
        lblCompanyName.Text = strCompanyName
    End Sub
End Class
