' Adds to this form a nested class holding one Person string, and a Button3 click handler that
' closes the form.
Imports iAnywhere.Data.AsaClient
Imports Microsoft.Office.Interop
Imports System.Math
Partial Public Class Frmprtpayroll
    Inherits System.Windows.Forms.Form

    Public Class ListError
        Public Person As String
    End Class

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
