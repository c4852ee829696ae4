''' <summary>
''' Training topics (menu กำหนดหัวข้อการฝึกอบรม): the training categories (TN_GroupCourse) in GridEX1 and the
''' topics (TN_Course) of the category on its current row in GridEX2, with a button for each master list they
''' rest on. Topics are the company's own unless topics are shared by all companies (MixSud, set in
''' Frmconfigtool, shown in GroupBox5), as in frmEmpAddCourse.
''' </summary>
Public Class FrmAddCourse
    Dim da As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim GetMasterData As New GetMasterData

    Private Sub GetData()
        GetMasterData.GetGroupCourse(ds, da)
        Try
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, "select * from TN_Course order by Course_ID", "TN_Course")
        GridEX1.DataSource = ds.Tables("TN_GroupCourse")
        GetCourse()
    End Sub

    ''' <summary>Column 0 of GridEX1 is the hidden Group_ID.</summary>
    Private Sub GetCourse()
        If ds.Tables("TN_Course") Is Nothing Then Exit Sub
        Dim dv As New DataView(ds.Tables("TN_Course"))
        dv.RowFilter = "Group_ID = " & Val(GridEX1.GetValue(0) & "")
        If MixSud = False Then dv.RowFilter &= " and Companyid = " & CompanyID
        GridEX2.DataSource = dv
    End Sub

    ''' <summary>Opens a master list over this screen, then reloads the categories and topics.</summary>
    Private Sub ShowMaster(ByVal frm As Form)
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
        GetData()
    End Sub

    Private Sub FrmAddCourse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LangRe = "E" Then SetCtrl(Me, XpGradientPanel1, GroupBox5)
        CheckBox1.Checked = MixSud
        GetData()
    End Sub

    Private Sub GridEX1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.SelectionChanged
        GetCourse()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowMaster(New FrmGroupmas)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ShowMaster(New FrmCourseMaster)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ShowMaster(New FrmTmpperson)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ShowMaster(New FrmSetNameDocument)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ShowMaster(New FrmInstitueTrain)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ShowMaster(New FrmOrganize)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ShowMaster(New FrmProfessor)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ShowMaster(New FrmTraintype)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ShowMaster(New Frmimportant)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub
End Class
