''' <summary>
''' Individual analysis (graph menu): one employee's course runs of a year, with hours, cost and score, shown in
''' frmShowExcelandSave as FrmGbud does, from where its graph is drawn.
''' </summary>
Public Class FRmgperson

    Private Sub FRmgperson_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox2.Text = Now.Year
        If LangRe = "E" Then
            Text = "Individual analysis"
            Label1.Text = "Employee code" : Label2.Text = "Year"
            Button1.Text = "Preview" : Button2.Text = "Exit"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cExecute = New connExecute
        cExecute.sqlStr = "select PersonID from PNT_Person where PersonCode = ? and CompanyID = ?"
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NV", TextBox1.Text.Trim())
        cExecute.sqlParameter_Value("@p2", "I", CompanyID)
        Dim id As String = cExecute.ExecuteScalar()
        If id = "" Or Val(TextBox2.Text) = 0 Then
            MessageBox.Show(If(LangRe = "E", "Employee or year not found", "ไม่พบรหัสพนักงานหรือปี"), Text)
            Exit Sub
        End If
        Label3.Text = ""
        sql = "SELECT TN_Patern__Course.Patern_Name as หลักสูตร, TN_Patern__Course.Patern_Hour as ชั่วโมง, " & _
              " TN_Patern__Course.Patern_Budget as ค่าใช้จ่าย, TN_TrainPerson.PersonTrain_Point as คะแนน " & _
              " FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & _
              " WHERE TN_TrainPerson.PersonID = " & CLng(id) & " and datepart(year, TN_Patern__Course.Patern_Date) = " & CInt(Val(TextBox2.Text))
        Dim frmpreview As New frmShowExcelandSave
        frmpreview.Show_3D = True
        frmpreview.str_ = sql
        frmpreview.rptName = Me.Text
        frmpreview.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
