''' <summary>
''' The modal dialog that ReportError shows for every failure: where it happened and why.
''' </summary>
Public Class DialogError
    Public ModuleName As String
    Public anError As Exception

    Private Sub DialogError_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblModule.Text = ModuleName
        txtMessage.Text = anError.Message
    End Sub
End Class
