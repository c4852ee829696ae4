Imports WindowsApplication1

''' <summary>Transferring training records between two records of one employee (tools menu, FrmTranferpaterntoperson).</summary>
Public Class TransferTests
    Public Sub New()
        TestDb.Connect()
        Exec("delete from TN_TrainPerson where PersonID in (9301, 9302, 9303)")
        Exec("delete from PNT_Person where PersonID in (9301, 9302, 9303)")
        Exec("insert into PNT_Person (PersonID, PersonCode, IdentityID, FnameT, LnameT, CompanyID) values (9301, 'T9301', '3100000000001', 'สมชาย', 'ใจดี', 1)")
        Exec("insert into PNT_Person (PersonID, PersonCode, IdentityID, FnameT, LnameT, CompanyID) values (9302, 'T9301', '3100000000001', 'สมชาย', 'ใจดี', 2)")
        Exec("insert into PNT_Person (PersonID, PersonCode, IdentityID, FnameT, LnameT, CompanyID) values (9303, 'T9303', NULL, 'สมหญิง', 'ใจดี', 2)")
        Exec("insert into TN_TrainPerson (PersonID, Patern_ID) values (9301, 1)")
        Exec("insert into TN_TrainPerson (PersonID, Patern_ID) values (9301, 2)")
    End Sub

    ''' <summary>One code with a record in each of two companies: each side's record is double-clicked in its picker. A source code that finds no one, typed after a picked record, and a target with no ID card, typed after one with the same card, are refused.</summary>
    <Fact>
    Public Sub Records_MoveToTheRecordPickedWithTheSameIdCard_AndAnUnknownCodeOrABlankCardIsRefused()
        Using f As New FrmTranferpaterntoperson, d As New Dialogs()
            f.Show()
            f.TextBox1.Text = "T9301"
            Pick(f.GridEX9, 9301)
            f.TextBox2.Text = "T9301"
            Pick(f.GridEX1, 9302)
            f.TextBox1.Text = "T9399"
            f.Button1.PerformClick()
            Assert.False(f.Button2.Enabled)
            f.TextBox1.Text = "T9301"
            Pick(f.GridEX9, 9301)
            f.TextBox2.Text = "T9303"
            f.Button1.PerformClick()
            Assert.False(f.Button2.Enabled)
            f.TextBox2.Text = "T9301"
            Pick(f.GridEX1, 9302)
            Assert.Contains("Autonum = 9302", f.TextBox4.Text)
            f.Button1.PerformClick()
            Assert.True(f.Button2.Enabled)
            f.Button2.PerformClick()
            Assert.Equal(New String() {"เลขที่บัตรประชาชนไม่ตรงกัน!!!", "เลขที่บัตรประชาชนไม่ตรงกัน!!!", "โอนข้อมูลเรียบร้อย"}, d.Messages.ToArray())
        End Using
        Assert.Equal("2", Scalar("select count(*) from TN_TrainPerson where PersonID = 9302"))
        Assert.Equal("0", Scalar("select count(*) from TN_TrainPerson where PersonID = 9301"))
    End Sub

    ''' <summary>Double-clicks the picker's row of the record.</summary>
    Private Shared Sub Pick(ByVal g As Janus.Windows.GridEX.GridEX, ByVal personId As Integer)
        For i As Integer = 0 To g.RecordCount - 1
            g.Row = i
            If CInt(g.GetValue("Column4")) = personId Then Exit For
        Next
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {EventArgs.Empty})
    End Sub
End Class
