Public Class Frmsetgrade
    Dim GetMasterData As New GetMasterData
    Dim da As New Mydata(adoConn, "")
    Dim da11 As New Mydata(adoConn, "")
    Dim da12 As New Mydata(adoConn, "")
    Dim daapp As New Mydata(adoConn, "")
    Dim daappco As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim stsum1, stsum2, stsum3, stsum4, stsum5, stsum6, swe, ckk1, ckk2 As String

    Private Sub getpa()
        Dim pap As String

        sql = "SELECT     distinct patern_id    FROM       TN_PercentGrade where  patern_id is not null  "
        Dim s As String
        Try
            ' On the first load the table does not exist yet, so Clear throws and the error is
            ' ignored; later loads empty the table before refilling it.
            ds.Tables("CM11").Clear()
        Catch ex As Exception

        End Try
        da11.GetDataset(ds, sql, "CM11")
        Dim i As Integer = 1
        ' With no graded courses the list is "0", so the NOT IN clause below still has a value.
        If ds.Tables("CM11").Rows.Count = 0 Then
            pap = 0
        Else
            For Each dr11 As DataRow In ds.Tables("CM11").Rows
                ' Every id but the last gets a trailing comma. For example, ids 3 and 7 give " 3 ,
                ' 7 ".
                If i <> ds.Tables("CM11").Rows.Count Then
                    s = " " & dr11("patern_id") & " " & ","
                    pap += CStr(s)
                Else
                    s = " " & dr11("patern_id") & " "
                    pap += CStr(s)
                End If
                i += 1
            Next
        End If

        ' Lists courses with the same total points as the shown course, leaving out any that
        ' already have grade bands.
        sql = " SELECT    TN_Patern__Course.Trainstatus ,  TN_Patern__Course.Patern_ID, " & _
              "TN_Patern__Course.Patern_Date, TN_Patern__Course.Patern_End,                       TN_Patern__Course.Patern_Name, " & _
              "TN_Patern__Course.Patern_Point, TN_Patern__Course.Patern_N,                       TN_Patern__Course.Patern_Time, " & _
              "TN_Patern__Course.Patern_EndTime FROM         TN_Patern__Course  LEFT OUTER JOIN                TN_PercentGrade " & _
              "ON TN_Patern__Course.Patern_ID = TN_PercentGrade.patern_id where  TN_Patern__Course.Patern_Point = " & gepogrid & _
              "  and TN_Patern__Course.patern_id not in (" & pap & "  )              "
        Try
            ds.Tables("pcog").Clear()
        Catch ex As Exception

        End Try
        daappco.GetDataset(ds, sql, "pcog")

        Try

            For Each dr12 As DataRow In ds.Tables("pcog").Rows
                ' Every checkbox starts unticked, so only courses the user ticks are copied.
                dr12("Trainstatus") = False
            Next

            GridEX5.DataSource = ds.Tables("pcog")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub getgrade()
        sql = "select * from TN_PercentGrade where patern_id = " & percombbb & "    "
        Try
            ds.Tables("percent").Clear()
        Catch ex As Exception

        End Try

        da12.GetDataset(ds, sql, "percent")
        GridEX3.DataSource = ds.Tables("percent")

        GetMasterData.GetTN_Tmppass(ds, da)
        ' Binds the pass-result dropdown so Tmp_PersonID shows as a pass name.
        CType(GridEX3.DropDowns("DropDown1"), Janus.Windows.GridEX.GridEXDropDown).SetDataBinding(ds, "TN_Tmppass")

    End Sub


    Private Sub Frmsetgrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GridEX3.Enabled = False
        getgrade()

        getpa()

        If LangRe = "E" Then
            App.SetCtrl(Me, GroupBox7, GroupBox1)
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        For Each dr13 As DataRow In ds.Tables("pcog").Rows
            If dr13.RowState = DataRowState.Modified Then
                If dr13("Trainstatus") = True Then

                    ' Each ticked course gets one insert per band, so 4 bands and 3 ticked courses
                    ' make 12 inserts.
                    For Each dr14 As DataRow In ds.Tables("percent").Rows
                        cmdsqlStr = " insert into TN_PercentGrade ( percentG,Grade,Tmp_PersonID,patern_id,percentto,pointg,pointto) " & _
                                      "  values (?,?,?,?,?,?,?)"
                        cExecute.sqlStr = cmdsqlStr
                        cExecute.cmdConnection()
                        ' The ? placeholders are filled in call order, so these calls must match
                        ' the column list order.
                        cExecute.sqlParameter_Value("@p1", "NV", dr14("percentG") & "")
                        cExecute.sqlParameter_Value("@p2", "NV", dr14("Grade") & "")
                        cExecute.sqlParameter_Value("@p3", "NM", dr14("Tmp_PersonID"))
                        cExecute.sqlParameter_Value("@p4", "NM", dr13("patern_id") & "")
                        cExecute.sqlParameter_Value("@p5", "NM", dr14("percentto") & "")
                        cExecute.sqlParameter_Value("@p6", "NV", dr14("pointg"))
                        cExecute.sqlParameter_Value("@p7", "NV", dr14("pointto"))

                        cExecute.ExecuteNonQuery()
                    Next

                End If
            End If

        Next
        Close()
    End Sub

End Class
