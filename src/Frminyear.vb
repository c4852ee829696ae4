''' <summary>The English Frminsertyeart: FrmBudget opens this one when LangRe = "E".</summary>
Public Class Frminyear
    Inherits Frminsertyeart

    Public Sub New()
        MyBase.New()
        Me.Text = "Add budget year"
        Label1.Text = "Budget Year"
        Button1.Text = "Save"
        Button2.Text = "Exit"
    End Sub
End Class
