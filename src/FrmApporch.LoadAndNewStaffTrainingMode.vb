Partial Public Class FrmApporch
    Inherits System.Windows.Forms.Form

    Private Sub getgri()

        sql33 = " SELECT  distinct TN_Course.Course_id, TN_Course.Course_code, " _
              & " TN_Course.Course_Name" _
              & " FROM         DataSet33 INNER JOIN" _
              & "                      TN_6Combo_couse ON DataSet33.ID = TN_6Combo_couse.Cm_ID INNER JOIN" _
              & "                      ADM_tblLabel ON TN_6Combo_couse.Cm = ADM_tblLabel.ID INNER JOIN" _
              & "                      TN_Course ON TN_6Combo_couse.Course_id = TN_Course.Course_ID where     " & swe
        Try
            ds.Tables("g333").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql33, "g333")
        GridEX3.DataSource = ds.Tables("g333")

    End Sub


    Private Sub getgripp()

        sql33 = " SELECT  distinct TN_Course.Course_id, TN_Course.Course_code, " _
             & " TN_Course.Course_Name, TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_Date, TN_Patern__Course.Patern_End," _
             & "                       TN_Patern__Course.Patern_N, TN_Patern__Course.Patern_Budget, TN_Patern__Course.Patern_Point" _
             & " FROM         DataSet33 INNER JOIN" _
             & "                      TN_6Combo_couse ON DataSet33.ID = TN_6Combo_couse.Cm_ID INNER JOIN" _
             & "                      ADM_tblLabel ON TN_6Combo_couse.Cm = ADM_tblLabel.ID INNER JOIN" _
             & "                      TN_Course ON TN_6Combo_couse.Course_id = TN_Course.Course_ID INNER JOIN" _
             & "                      TN_Patern__Course ON TN_Course.Course_ID = TN_Patern__Course.Course_ID where  " & swe
        Try
            ds.Tables("g333").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql33, "g333")
        GridEX3.DataSource = ds.Tables("g333")

    End Sub


    Private Sub FrmApporch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GridEX5.DataSource = Nothing
        CalendarCombo1.Value = Today
        getfrist()
        getchk()
        getauto()
        CalendarCombo8.BindableValue = Today
        CalendarCombo7.BindableValue = Today
        CalendarCombo11.BindableValue = Today

        T2chkpat()
        Try
            If dst2.Tables("ct2").Rows.Count <> 0 Then
                getgroup()
                getorganize()
                getInstitue()
                gettypetrain()
                gettype_Patern()
                getcourse()
                bindding()
            Else
            End If
        Catch ex As Exception
            getgroup()
            getorganize()
            getInstitue()
            gettypetrain()
            gettype_Patern()
            getcourse()
        End Try
        datata3()

        GridEX1.RootTable.Columns("Column5").Visible = False
        GridEX1.RootTable.Columns("Column6").Visible = False
        GridEX1.RootTable.Columns("Column7").Visible = False
        Button1.Visible = False
        Button5.Visible = False
        Button6.Visible = False
        Select Case appchk
            Case "1"
                Me.Text = "แนวทางตามผู้ใช้กำหนดขึ้นเอง"
                GridEX1.RootTable.Columns("Column6").Visible = False
                GridEX1.RootTable.Columns("Column7").Visible = False
                GridEX1.RootTable.Columns("Column5").Visible = True
                Button5.Visible = True
                Button6.Visible = False
                Button1.Visible = True
            Case "2"
                Me.Text = "แนวทางเดียวกับผู้ผ่านทดลองงานแล้ว"
                GridEX1.RootTable.Columns("Column5").Visible = False
                GridEX1.RootTable.Columns("Column7").Visible = False
                GridEX1.RootTable.Columns("Column6").Visible = True
                Button5.Visible = False
                Button6.Visible = False
                Button1.Visible = True
            Case "3"
                Me.Text = "ให้ระบบเพิ่มพนักงาน  ลงในแนวทางการฝึกอบรม(Trainingneed) โดยอัตโนมัติ"
                GridEX1.RootTable.Columns("Column6").Visible = False
                GridEX1.RootTable.Columns("Column5").Visible = False
                GridEX1.RootTable.Columns("Column7").Visible = True
                Button5.Visible = False
                Button6.Visible = True
                Button1.Visible = True
        End Select
        getchkname()

        If LangRe = "E" Then
            Me.Text = "Data Alert"
            SetCtrl(Me, GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox6, GroupBox7, TabControl1, TabPage1, GroupBox9)
        End If
    End Sub


    Private Function SqlText(ByVal value As Object) As String
        Return Replace(value & "", "'", "''")
    End Function


    Private Sub GridEX1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridEX1.SelectionChanged
        If GridEX1.RowCount = 0 Then Exit Sub
        Select Case appchk
            Case 1
                Me.CheckBox4.Text = "อบรมแบบกำหนดหลักสูตร"
                Try
                    Me.CheckBox4.Checked = CBool(GridEX1.GetValue(6))
                Catch ex As Exception
                    Me.CheckBox4.Checked = False
                End Try


            Case 2
                Me.CheckBox4.Text = "สามารถฝึกอบรมได้เหมือนพนักงานพ้นทดลองงาน"
                Try
                    Me.CheckBox4.Checked = CBool(GridEX1.GetValue(7))
                Catch ex As Exception
                    Me.CheckBox4.Checked = False
                End Try

            Case 3
                Me.CheckBox4.Text = "เพิ่มพนักงานเข้าทุกหลักสูตรของแนวทางการฝึกอบรม(Trainingneed) "
                Try
                    Me.CheckBox4.Checked = CBool(GridEX1.GetValue(8))
                Catch ex As Exception
                    Me.CheckBox4.Checked = False
                End Try
        End Select

        swe = " TN_6Combo_couse.cm = 1 and  DataSet33.name =  '" & SqlText(GridEX1.GetValue(10)) & "' " _
            & "or TN_6Combo_couse.cm = 2 and  DataSet33.name =  '" & SqlText(GridEX1.GetValue(11)) & "'  " _
            & "or TN_6Combo_couse.cm = 3 and  DataSet33.name =  '" & SqlText(GridEX1.GetValue(12)) & "' " _
            & "or    TN_6Combo_couse.cm = 4 and  DataSet33.name =  '" & SqlText(GridEX1.GetValue(13)) & "' " _
            & "or  TN_6Combo_couse.cm = 5 and  DataSet33.name =  '" & SqlText(GridEX1.GetValue(14)) & "' " _
            & "or TN_6Combo_couse.cm = 6 and  DataSet33.name =  '" & SqlText(GridEX1.GetValue(15)) & "' " _
            & "or TN_6Combo_couse.cm = 7 and  DataSet33.name =  '" & SqlText(GridEX1.GetValue(16)) & "' "
        getgri()
        getpatern()

        Try
            If GridEX1.GetValue(6) = True Then
                Me.Button4.Visible = True
            Else
                Me.Button4.Visible = False
            End If

        Catch ex As Exception
            Me.Button4.Visible = False
        End Try
        getauto()

    End Sub
    Private Sub getpatern()
        Try
            If Trim(GridEX3.GetValue(0) & "") = "" Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        sql = "select * from TN_Patern__Course where course_id = " & GridEX3.GetValue(0) & " and companyid = " & CompanyID & ""
        Try
            ds.Tables("pa").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "pa")
        GridEX2.DataSource = ds.Tables("pa")

    End Sub

    Private Sub GridEX3_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridEX3.SelectionChanged
        getpatern()
    End Sub

    Private Sub updategg()

        Dim dr As DataRow

        Dim intpersonid As Integer
        Dim intbang As Boolean
        Dim inttamgroup As Boolean
        Dim intauto As Boolean
        For Each dr In ds.Tables("TrainPerson").Rows
            If dr.RowState = DataRowState.Modified Then
                sql = " select * from TN_Newapp where personid = " & dr("personid") & "  "
                Try
                    ds.Tables("pr").Clear()
                Catch ex As Exception

                End Try
                da11.GetDataset(ds, sql, "pr")
                If ds.Tables("pr").Rows.Count = 0 Then


                    intpersonid = dr("personid")
                    Try
                        intbang = dr("bang")
                    Catch ex As Exception
                        intbang = False
                    End Try
                    Try
                        inttamgroup = dr("tamgroup")
                    Catch ex As Exception
                        inttamgroup = False
                    End Try
                    Try
                        intauto = dr("auto")
                    Catch ex As Exception
                        intauto = False
                    End Try
                    cmdsqlStr = " insert into TN_Newapp ( PersonID,bang,tamgroup,auto) " & _
                          "  values (?,?,?,?)"
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()
                    cExecute.sqlParameter_Value("@p1", "NM", CStr(intpersonid) & "")
                    cExecute.sqlParameter_Value("@p2", "B", intbang)
                    cExecute.sqlParameter_Value("@p3", "B", inttamgroup)
                    cExecute.sqlParameter_Value("@p4", "B", intauto)
                    cExecute.ExecuteNonQuery()
                Else
                    Dim intpersonid1 As Integer
                    Dim intbang1 As Integer
                    Dim inttamgroup1 As Integer
                    Dim intauto1 As Integer

                    intpersonid1 = dr("personid")
                    Try
                        intbang1 = dr("bang")
                    Catch ex As Exception
                        intbang1 = 0
                    End Try
                    Try
                        inttamgroup1 = dr("tamgroup")
                    Catch ex As Exception
                        inttamgroup1 = 0
                    End Try
                    Try
                        intauto1 = dr("auto")
                    Catch ex As Exception
                        intauto1 = 0
                    End Try
                    sql = "Update  TN_Newapp set bang = " & intbang1 & 0 & ", tamgroup = " & inttamgroup1 & 0 & " ,auto = " & intauto1 & 0 & "   Where PersonID =  " & intpersonid1 & "  "
                    cExecute.sqlStr = sql
                    cExecute.cmdConnection()
                    cExecute.Transaction()
                    cExecute.ExecuteNonQuery()
                End If

            End If
        Next
        App.msgBoxNew.msgSaveComplete()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GridEX1.UpdateData()
        updategg()
    End Sub

    Private Sub GridEX1_CellValueChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GridEX1.CellValueChanged
        If ckevent_gridcellvalue Then Exit Sub
        Select Case e.Column.Key
            Case "Column5"
                Try
                    ckevent_gridcellvalue = True

                    Me.GridEX1.SetValue(7, False)
                    Me.GridEX1.SetValue(8, False)
                    ckevent_gridcellvalue = False
                    Me.Button4.Visible = True
                Catch ex As Exception

                End Try
            Case "Column6"
                Try
                    If GridEX1.GetValue(6) = True Then

                        sql = " select * from TN_Newbang where personid = " & Me.GridEX1.GetValue(9) & ""
                        Try
                            ds.Tables("ao333").Clear()
                        Catch ex As Exception

                        End Try
                        da12.GetDataset(ds, sql, "ao333")
                        If ds.Tables("ao333").Rows.Count <> 0 Then
                            sqlnone = ds.Tables("ao333").Rows.Count
                            Dim msg As Boolean
                            msg = App.msgBoxNew.msgChkaddpatbang()
                            If msg = True Then
                                cExecute = New connExecute
                                Dim id As Integer = Me.GridEX1.GetValue(9)
                                sql = ("Delete from TN_Newbang Where PersonID =  " & id & "   ")
                                cExecute.sqlStr = sql
                                cExecute.cmdConnection()
                                cExecute.Transaction()
                                cExecute.ExecuteNonQuery()
                            Else
                                Try
                                    ckevent_gridcellvalue = True
                                    Me.GridEX1.SetValue(7, False)
                                    ckevent_gridcellvalue = False
                                    Exit Sub
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    End If
                    ckevent_gridcellvalue = True
                    Me.GridEX1.SetValue(6, False)
                    Me.GridEX1.SetValue(8, False)
                    ckevent_gridcellvalue = False
                Catch ex As Exception

                End Try
            Case "Column7"
                Try
                    If GridEX1.GetValue(6) = True Then

                        sql = " select * from TN_Newbang where personid = " & Me.GridEX1.GetValue(9) & ""
                        Try
                            ds.Tables("ao333").Clear()
                        Catch ex As Exception

                        End Try
                        da12.GetDataset(ds, sql, "ao333")
                        If ds.Tables("ao333").Rows.Count <> 0 Then
                            sqlnone = ds.Tables("ao333").Rows.Count
                            Dim msg As Boolean
                            msg = App.msgBoxNew.msgChkaddpatbang()
                            If msg = True Then
                                cExecute = New connExecute
                                Dim id As Integer = Me.GridEX1.GetValue(9)
                                sql = ("Delete from TN_Newbang Where PersonID =  " & id & "   ")
                                cExecute.sqlStr = sql
                                cExecute.cmdConnection()
                                cExecute.Transaction()
                                cExecute.ExecuteNonQuery()
                            Else
                                Try
                                    ckevent_gridcellvalue = True
                                    Me.GridEX1.SetValue(8, False)
                                    ckevent_gridcellvalue = False
                                    Exit Sub
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    End If
                    ckevent_gridcellvalue = True
                    Me.GridEX1.SetValue(7, False)

                    Me.GridEX1.SetValue(6, False)
                    ckevent_gridcellvalue = False
                Catch ex As Exception

                End Try
        End Select
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        GroupBox2.Visible = False
        GridEX1.Enabled = True
        CheckBox2.Checked = False
        getchk()
        getauto()
        GridEX5.DataSource = Nothing
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        GroupBox2.Visible = True
        GridEX1.Enabled = False
        Label1.Text = " " & GridEX1.GetValue(0) & "     " & GridEX1.GetValue(1) & "     " & GridEX1.GetValue(2) & "     " & GridEX1.GetValue(3) & " "
        getcog()
        getpayoy()
    End Sub


    Private Sub getchkca()
        sql = "select * from TN_Newbang where   personid = " & Me.GridEX1.GetValue(9) & " "
        Try
            ds.Tables("ckk1").Clear()
        Catch ex As Exception

        End Try
        da12.GetDataset(ds, sql, "ckk1")
        If ds.Tables("ckk1").Rows.Count = 0 Then
            ckk1 = ""
        Else
            Dim i As Integer = 1
            Dim sad As String
            Dim paternIds As String = ""
            For Each dr As DataRow In ds.Tables("ckk1").Rows
                If i = ds.Tables("ckk1").Rows.Count Then
                    sad = "" & dr("patern_id") & ""
                    paternIds += sad
                Else
                    sad = "" & dr("patern_id") & "" & ","
                    paternIds += sad
                End If

                i = i + 1
            Next

            ckk1 = " and  TN_Patern__Course.patern_id not in (" & paternIds & ")"
        End If
    End Sub
End Class
