''' <summary>
''' Record employees after training: for a course run of the year chosen in Frmyyypass (Chkpaty1),
''' each participant's attendance, test scores, grade, result (TN_Tmppass) and remark, kept in
''' TN_TrainPerson.
''' </summary>
Public Class FrmTrainingPass
    Dim ds As New DataSet
    Dim da As New Mydata(adoConn, "")
    Dim GetMasterData As New GetMasterData

    Private Sub FrmTrainingPass_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label3.Text = Chkpaty1
        getpatern()
        GetMasterData.GetTN_Tmppass(ds, da)
        GridEX1.DropDowns("DropDown1").SetDataBinding(ds, "TN_Tmppass")
        If LangRe = "E" Then
            GridEX1.RootTable.Columns("FnameT").DataMember = "FnameE"
            GridEX1.RootTable.Columns("LnameT").DataMember = "LnameE"
            App.SetCtrl(Me, GroupBox1, GroupBox2, XpGradientPanel1)
        End If
    End Sub

    ''' <summary>The course runs of the chosen year for this company.</summary>
    Private Sub getpatern()
        sql = "select Patern_ID, Patern_Name, Patern_N, Patern_Date from TN_Patern__Course where CompanyID = " & CompanyID & " and year(Patern_Date) = " & Val(Chkpaty1) & " order by Patern_Date, Patern_Name"
        Try
            ds.Tables("Patern").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Patern")
        MultiColumnCombo1.DataSource = ds.Tables("Patern")
    End Sub

    ''' <summary>The participants of the chosen run with their results.</summary>
    Private Sub getper()
        sql = "SELECT TN_TrainPerson.PersonTrainID, PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, PNT_Person.FnameE, PNT_Person.LnameE, " & _
              " TN_TrainPerson.Tmp_status, TN_TrainPerson.pretest_point, TN_TrainPerson.posttest_point, TN_TrainPerson.Choicepoint, TN_TrainPerson.Writepoint, " & _
              " TN_TrainPerson.opperatorpoint, TN_TrainPerson.PersonTrain_Point, TN_TrainPerson.PersonTrain_Grade, TN_TrainPerson.Tmp_PersonID, TN_TrainPerson.Reason " & _
              " FROM TN_TrainPerson INNER JOIN PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID " & _
              " WHERE TN_TrainPerson.Patern_ID = " & Val(MultiColumnCombo1.Value & "") & " ORDER BY PNT_Person.PersonCode"
        Try
            ds.Tables("TrainPerson").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "TrainPerson")
        GridEX1.DataSource = ds.Tables("TrainPerson")
    End Sub

    Private Sub MultiColumnCombo1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.ValueChanged
        getper()
    End Sub

    ''' <summary>Frmfind lists the runs of the year in Chkpaty1 and calls F_Search with the one chosen.</summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        kk = "fi"
        Dim f As New Frmfind
        f.frm_Find = Me
        f.ShowDialog()
    End Sub

    Sub F_Search(ByVal ID As String)
        MultiColumnCombo1.Value = CDec(ID)
        kk = ""
    End Sub

    ''' <summary>Writes the edited rows back to TN_TrainPerson.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GridEX1.UpdateData()
        If ds.Tables("TrainPerson") Is Nothing Then Exit Sub
        cExecute = New connExecute
        For Each dr As DataRow In ds.Tables("TrainPerson").Rows
            If dr.RowState = DataRowState.Modified Then
                cExecute.sqlStr = "update TN_TrainPerson set Tmp_status = ?, pretest_point = ?, posttest_point = ?, Choicepoint = ?, Writepoint = ?, opperatorpoint = ?, " & _
                                  " PersonTrain_Point = ?, PersonTrain_Grade = ?, Tmp_PersonID = ?, Reason = ? where PersonTrainID = ?"
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "B", dr("Tmp_status"))
                cExecute.sqlParameter_Value("@p2", "FL", dr("pretest_point"))
                cExecute.sqlParameter_Value("@p3", "FL", dr("posttest_point"))
                cExecute.sqlParameter_Value("@p4", "FL", dr("Choicepoint"))
                cExecute.sqlParameter_Value("@p5", "FL", dr("Writepoint"))
                cExecute.sqlParameter_Value("@p6", "FL", dr("opperatorpoint"))
                cExecute.sqlParameter_Value("@p7", "FL", dr("PersonTrain_Point"))
                cExecute.sqlParameter_Value("@p8", "NV", dr("PersonTrain_Grade"))
                cExecute.sqlParameter_Value("@p9", "I", dr("Tmp_PersonID"))
                cExecute.sqlParameter_Value("@p10", "NV", dr("Reason"))
                cExecute.sqlParameter_Value("@p11", "I", dr("PersonTrainID"))
                cExecute.ExecuteNonQuery()
            End If
        Next
        ds.Tables("TrainPerson").AcceptChanges()
        App.msgBoxNew.msgSaveComplete()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
