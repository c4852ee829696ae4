Imports WindowsApplication1

''' <summary>The two screens of the settings form (Frmconfigtool Button5 and Button9): cancellation questions and topics copied to related companies.</summary>
Public Class ConfigFormTests
    Public Sub New()
        TestDb.Connect()
        CompanyID = 1
        ' What the login's DDL creates on the SQL Anywhere path (frmLogin.SchemaUpgrade.vb addf, frmLogin.vb UpdateSybase).
        For Each ddl As String In New String() {"alter table TN_Course add Companyid numeric(18) null;",
                "CREATE TABLE TN_CancelQ (	CancelNum numeric(30,6) NOT NULL DEFAULT autoincrement,	CancelQ numeric(30,6) NULL,	CancelQName varchar(5000) NULL,	CancelB bit NULL,	PRIMARY KEY ( CancelNum ))",
                "CREATE TABLE TN_CancelTr (	PaternID1 numeric(30,6) NOT NULL DEFAULT autoincrement,	Patern_ID numeric(30,6) NULL,	personId numeric(30,6) NULL,	CancelNum numeric(30,6) NULL,	PRIMARY KEY ( PaternID1 ))"}
            Try
                Exec(ddl)
            Catch ex As Exception
            End Try
        Next
    End Sub

    <Fact>
    Public Sub CancelQuestions_AreAddedInTheGrid_AndOneInUseIsNotDeleted()
        Exec("delete from TN_CancelTr")
        Exec("delete from TN_CancelQ")
        Using f As New FrmCancelQuestion2, d As New Dialogs("Yes")
            f.Show()
            f.GridEX1.MoveToNewRecord()
            f.GridEX1.SetValue("CancelQ", 1)
            f.GridEX1.SetValue("CancelQName", "เหตุผลที่ยกเลิก")
            f.GridEX1.UpdateData()
            Dim num As String = Scalar("select CancelNum from TN_CancelQ where CancelQName = ?", "เหตุผลที่ยกเลิก")
            Assert.NotEqual("", num)
            Exec("insert into TN_CancelTr (Patern_ID, personId, CancelNum) values (1, 1, ?)", CDec(num))
            f.Button2.PerformClick()
            Assert.Equal("1", Scalar("select count(*) from TN_CancelQ"))
            Exec("delete from TN_CancelTr")
            f.Button2.PerformClick()
            Assert.Equal("0", Scalar("select count(*) from TN_CancelQ"))
        End Using
    End Sub

    <Fact>
    Public Sub Topics_AreCopiedToTheTickedCompanies_OnceByCode()
        Exec("delete from COM_Company where ID_Company = 7702")
        Exec("insert into COM_Company (ID_Company, Company_Code, Company_NameT) values (7702, 'C7702', 'บริษัทในเครือ')")
        Exec("delete from TN_Course where Course_Code like 'CP77%'")
        Exec("insert into TN_Course (Course_Code, Course_Name, Group_ID, Companyid) values ('CP771', 'ความปลอดภัย', 9771, 1)")
        Exec("insert into TN_Course (Course_Code, Course_Name, Group_ID, Companyid) values ('CP772', 'ภาษาอังกฤษ', 9771, 7702)")
        Exec("insert into TN_Course (Course_Code, Course_Name, Group_ID, Companyid) values ('CP772', 'English', 9771, 1)")
        Using f As New FrmConfigpaternCompany, d As New Dialogs()
            f.Show()
            For i As Integer = 0 To f.CheckedListBox1.Items.Count - 1
                f.CheckedListBox1.SetItemChecked(i, f.CheckedListBox1.Items(i).ToString().StartsWith("CP77"))
            Next
            For i As Integer = 0 To f.CheckedListBox2.Items.Count - 1
                f.CheckedListBox2.SetItemChecked(i, f.CheckedListBox2.Items(i).ToString().StartsWith("C7702"))
            Next
            f.Button1.PerformClick()
        End Using
        Assert.Equal("ความปลอดภัย", Scalar("select Course_Name from TN_Course where Companyid = 7702 and Course_Code = 'CP771'"))
        Assert.Equal("ภาษาอังกฤษ", Scalar("select string_agg(Course_Name, ',') from TN_Course where Companyid = 7702 and Course_Code = 'CP772'"))
    End Sub
End Class
