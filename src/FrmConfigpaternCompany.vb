''' <summary>
''' Copies the logged-in company's training topics (TN_Course) to the related companies ticked; a company that already
''' has a topic with the same code keeps its own.
''' </summary>
Public Class FrmConfigpaternCompany
    Dim da As New Mydata(adoConn, "")
    Dim ds As New DataSet

    Private Sub FrmConfigpaternCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim name As String = If(LangRe = "E", "Company_NameE", "Company_NameT")
        If LangRe = "E" Then
            Text = "Transfer training topics to related companies"
            Label1.Text = "Training topics of this company" : Label2.Text = "Transfer to"
            Button1.Text = "Transfer" : Button2.Text = "Exit"
        End If
        da.GetDataset(ds, "select Course_ID, Course_Code, Course_Name, Course_Detail, Group_ID, Companyid from TN_Course order by Course_Code", "Course")
        For Each dr As DataRow In ds.Tables("Course").Select("Companyid = " & CompanyID)
            CheckedListBox1.Items.Add(New ListItem(dr, dr("Course_Code") & "  " & dr("Course_Name")))
        Next
        da.GetDataset(ds, "select * from COM_Company order by Company_Code", "Company")
        For Each dr As DataRow In ds.Tables("Company").Select("ID_Company <> " & CompanyID)
            CheckedListBox2.Items.Add(New ListItem(dr, dr("Company_Code") & "  " & dr(name)))
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cExecute = New connExecute
        Try
            cExecute.BeginTransaction()
            For Each company As ListItem In CheckedListBox2.CheckedItems
                For Each course As ListItem In CheckedListBox1.CheckedItems
                    cExecute.sqlStr = "select count(*) from TN_Course where Companyid = ? and Course_Code = ?"
                    cExecute.cmdConnection()
                    cExecute.Transaction()
                    cExecute.sqlParameter_Value("@p1", "NM", company.Row("ID_Company"))
                    cExecute.sqlParameter_Value("@p2", "NV", course.Row("Course_Code") & "")
                    If Val(cExecute.ExecuteScalar()) = 0 Then
                        cExecute.sqlStr = "insert into TN_Course (Course_Code, Course_Name, Course_Detail, Group_ID, Companyid) values (?, ?, ?, ?, ?)"
                        cExecute.cmdConnection()
                        cExecute.Transaction()
                        cExecute.sqlParameter_Value("@p1", "NV", course.Row("Course_Code") & "")
                        cExecute.sqlParameter_Value("@p2", "NV", course.Row("Course_Name") & "")
                        cExecute.sqlParameter_Value("@p3", "NV", course.Row("Course_Detail") & "")
                        cExecute.sqlParameter_Value("@p4", "NM", course.Row("Group_ID") & "")
                        cExecute.sqlParameter_Value("@p5", "NM", company.Row("ID_Company"))
                        cExecute.ExecuteNonQuery()
                    End If
                Next
            Next
            cExecute.CommitTransaction()
            App.msgBoxNew.msgTransComplete()
        Catch ex As Exception
            cExecute.RollbackTransaction()
            App.msgBoxNew.msgSaveUnComplete()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Class ListItem
        Public ReadOnly Row As DataRow
        Private ReadOnly caption As String

        Public Sub New(ByVal row As DataRow, ByVal caption As String)
            Me.Row = row
            Me.caption = caption
        End Sub

        Public Overrides Function ToString() As String
            Return caption
        End Function
    End Class
End Class
