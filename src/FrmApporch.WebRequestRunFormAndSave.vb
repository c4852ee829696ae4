Imports Janus.Windows.GridEX
Partial Public Class FrmApporch
    Inherits System.Windows.Forms.Form

    Private Sub sublinkold1()

        sql = "select group_id ,course_id,Organize_ID,InstitueTrainID,TN_Type_PaternID,writeby,Checkby,Patern_Hour,Patern_descrition,Patern_Point,Trainpasspoint ,Patern_Reason,Patern_Budget,Patern_Time,Patern_EndTime,Type_CourseID from TN_Patern__Course where  patern_name = '" & Replace(GridEX7.GetValue(1) & "", "'", "''") & "' and companyid = " & CompanyID & " "

        Try
            ds.Tables("sold").Clear()
        Catch ex As Exception

        End Try

        dsubold.GetDataset(ds, sql, "sold")

        For Each dr As DataRow In ds.Tables("sold").Rows
            MultiColumnCombo6.Value = dr.Item("Organize_ID")
            MultiColumnCombo7.Value = dr.Item("InstitueTrainID")
            MultiColumnCombo5.Value = dr.Item("TN_Type_PaternID")
            TextBox13.Text = Trim(dr.Item("Patern_Hour") & "")
            MultiColumnCombo8.Value = dr.Item("Type_CourseID")
            TextBox5.Text = Trim(dr.Item("Trainpasspoint") & "")
            TextBox8.Text = Trim(dr.Item("Patern_Point") & "")
            TextBox9.Text = Trim(dr.Item("Patern_Budget") & "")
            CalendarCombo10.BindableValue = dr.Item("Patern_Time")
            CalendarCombo9.BindableValue = dr.Item("Patern_EndTime")
            MultiColumnCombo4.Value = dr.Item("course_id")
            MultiColumnCombo3.Value = dr.Item("group_id")

        Next


    End Sub


    Private Sub sublinkoldRweQ()


        sql = "select  *  from TN_RQweb where  Rnum = " & GridEX7.GetValue(0) & "  "

        Try
            ds.Tables("sold").Clear()
        Catch ex As Exception

        End Try

        dsubold.GetDataset(ds, sql, "sold")

        Try
            For Each dr As DataRow In ds.Tables("sold").Rows
                MultiColumnCombo6.Value = dr.Item("Organize_ID")
                MultiColumnCombo7.Value = dr.Item("InstitueTrainID")
                MultiColumnCombo8.Value = dr.Item("Type_CourseID")
                TextBox9.Text = Trim(dr.Item("b4") & "")

                CalendarCombo8.BindableValue = dr.Item("Patern_date")

                CalendarCombo7.BindableValue = dr.Item("Patern_End")

            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridEX7_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX7.SelectionChanged

        getchkname()


        Try


            TextBox11.Text = GridEX7.GetValue(1)
            Dim sql123 As String = "select * from TN_RQweb where Rnum = " & GridEX7.GetValue(0) & "  and  RQ2  is not null"
            dt = da.GetDataTable(sql123, "table1")
            GroupBox8.Visible = False

            Try
                If dt.Rows.Count >= 1 Then
                    GroupBox8.Visible = True
                    Try

                        If dt.Rows(0).Item("Rq1") = True Then

                            trh1.Checked = True
                            fh1.Checked = False

                        Else

                            trh1.Checked = False
                            fh1.Checked = True

                        End If

                        TH1.Text = dt.Rows(0).Item("Ap0")

                    Catch ex As Exception
                        trh1.Checked = False
                        fh1.Checked = True
                        TH1.Text = "ไม่ได้ลงความเห็น"
                    End Try


                    If IsDBNull(dt.Rows(0).Item("personf01")) OrElse dt.Rows(0).Item("personf01") = 0 Then
                        Label44.Text = ""
                    Else
                        Dim sql_107 As String = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf01") & "  "
                        dt1 = da.GetDataTable(sql_107, "table1")
                        Label44.Text = ""
                        Label44.Text = "" & Label44.Text & "  " & dt.Rows(0).Item("dApq1") & " ชื่อ ผู้แสดงความเห็น: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""

                    End If


                    Try
                        If dt.Rows(0).Item("Rq0") = True Then

                            trp1.Checked = True
                            fp1.Checked = False

                        Else
                            trp1.Checked = False
                            fp1.Checked = True

                        End If
                        Tp1.Text = dt.Rows(0).Item("Ap111")
                    Catch ex As Exception
                        trp1.Checked = False
                        fp1.Checked = True
                        Tp1.Text = "ไม่ได้ลงความเห็น"

                    End Try

                    If IsDBNull(dt.Rows(0).Item("personf1")) OrElse dt.Rows(0).Item("personf1") = 0 Then
                        Label45.Text = ""
                    Else
                        Dim sql_107 As String = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf1") & "  "
                        dt1 = da.GetDataTable(sql_107, "table1")
                        Label45.Text = ""
                        Label45.Text = "" & Label45.Text & "  " & dt.Rows(0).Item("dApq0") & " ชื่อ ผู้ประเมิน: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                    End If

                    Try
                        If dt.Rows(0).Item("RQ02") = True Then

                            trh2.Checked = True
                            fh2.Checked = False

                        Else
                            trh2.Checked = False
                            fh2.Checked = True

                        End If
                        Th2.Text = dt.Rows(0).Item("Ap02")
                    Catch ex As Exception

                        trh2.Checked = False
                        fh2.Checked = True
                        Th2.Text = "ไม่ได้ลงความเห็น"

                    End Try

                    If IsDBNull(dt.Rows(0).Item("personf02")) OrElse dt.Rows(0).Item("personf02") = 0 Then
                        Label46.Text = ""
                    Else
                        Dim sql_107 As String = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf02") & "  "
                        dt1 = da.GetDataTable(sql_107, "table1")
                        Label46.Text = ""
                        Label46.Text = "" & Label46.Text & "  " & dt.Rows(0).Item("dApq02") & " ชื่อ ผู้แสดงความเห็น: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                    End If


                    If dt.Rows(0).Item("RQ2") = True Then

                        trp2.Checked = True
                        fp2.Checked = False

                    Else
                        trp2.Checked = False
                        fp2.Checked = True
                    End If
                    Tp2.Text = dt.Rows(0).Item("Ap2") & ""

                    If IsDBNull(dt.Rows(0).Item("Lperson")) OrElse dt.Rows(0).Item("Lperson") = 0 Then
                        Label47.Text = ""
                    Else
                        Dim sql_107 As String = "select * from Pnt_person where personid = " & dt.Rows(0).Item("Lperson") & "  "
                        dt1 = da.GetDataTable(sql_107, "table1")
                        Label47.Text = ""
                        Label47.Text = "" & Label47.Text & "  " & dt.Rows(0).Item("dApq2") & " ชื่อ ผู้ประเมิน: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""
                    End If





                    TextBox20.Text = dt.Rows(0).Item("b1") & ""
                    TextBox15.Text = dt.Rows(0).Item("b2") & ""
                    TextBox18.Text = dt.Rows(0).Item("b3") & ""
                    TextBox19.Text = dt.Rows(0).Item("b4") & ""

                    TextBox21.Text = dt.Rows(0).Item("dayt1") & ""
                    TextBox16.Text = dt.Rows(0).Item("hour1") & ""

                    sql = "select * from TN_TrainImporttant where importtantid = " & dt.Rows(0).Item("importtantid") & " "
                    Try
                        ds.Tables("TN_TrainImporttant").Clear()
                    Catch ex As Exception

                    End Try
                    daim.GetDataset(ds, sql, "TN_TrainImporttant")
                    MultiColumnCombo9.DataSource = ds.Tables("TN_TrainImporttant")
                    MultiColumnCombo9.Value = dt.Rows(0).Item("importtantid")


                End If


            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub


    Private Sub updatetab3()

        Dim thisdate As Date = CalendarCombo7.BindableValue
        Try
            CalendarCombo6.BindableValue = thisdate.AddDays(TextBox2.Text)
        Catch ex As Exception

        End Try
        PullBound(BindingContext(ds3, "pname"))
        BindingContext(ds3, "pname").EndCurrentEdit()

        If dat3.BeginTransactionUpdate(ds3, "pname") = False Then
            dat3.TransactionCommit()
        Else
            dat3.TransactionRollback()
            Exit Sub
        End If

        cExecute = New connExecute
        sql = "Update  TN_SQweb set cret =  1   Where Rnum =  " & GridEX7.GetValue(0) & "  "
        cExecute.sqlStr = sql
        cExecute.cmdConnection()
        cExecute.Transaction()
        cExecute.ExecuteNonQuery()


        sql = "select max(Patern_id) from TN_Patern__Course "
        Try
            ds.Tables("maxtnnn").Clear()
        Catch ex As Exception

        End Try

        daappco.GetDataset(ds, sql, "maxtnnn")
        Dim maxi As Integer = ds.Tables("maxtnnn").Rows(0).Item(0)

        sql = "select Personid from TN_SQweb where Rnum =  " & GridEX7.GetValue(0) & "  "

        Try
            ds.Tables("pppi").Clear()
        Catch ex As Exception

        End Try

        daT2.GetDataset(ds, sql, "pppi")
        sqlnone = ds.Tables("pppi").Rows.Count

        If App.msgBoxNew.msgChkaddweb() Then

            cExecute = New connExecute
            For Each dr As DataRow In ds.Tables("pppi").Rows
                Try

                    sql = "Update  TN_RefeedBack set patern_id  =  " & CStr(maxi) & "   Where Rnum =  " & GridEX7.GetValue(0) & "  and personid =  " & dr.Item("personid") & " "
                    cExecute.sqlStr = sql
                    cExecute.cmdConnection()
                    cExecute.Transaction()
                    cExecute.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try
                cmdsqlStr = " insert into TN_TrainPerson (" & _
                                    " PersonID,Patern_ID,Tmp_status" & _
                                    ")" & _
                                    "   values (?,?,?)"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "NM", dr.Item("personid") & "")     'PersonID
                cExecute.sqlParameter_Value("@p2", "NM", CStr(maxi) & "")    'Patern_ID
                cExecute.sqlParameter_Value("@p3", "B", 0)     'Tmp_status
                cExecute.ExecuteNonQuery()

            Next


        End If


        App.msgBoxNew.msgSaveComplete()

    End Sub
    Private Sub binddingtab3()
        CheckBox3.DataBindings.Add("Checked", ds3, "pname.showweb")
        TextBox5.DataBindings.Add("text", ds3, "pname.Trainpasspoint")
        TextBox14.DataBindings.Add("text", ds3, "pname.Patern_ID")
        TextBox8.DataBindings.Add("text", ds3, "pname.Patern_Point")
        TextBox2.DataBindings.Add("text", ds3, "pname.reday")
        TextBox13.DataBindings.Add("text", ds3, "pname.Patern_Hour")
        TextBox11.DataBindings.Add("Text", ds3, "pname.Patern_Name")
        TextBox10.DataBindings.Add("Text", ds3, "pname.Patern_N")
        MultiColumnCombo4.DataBindings.Add("value", ds3, "pname.Course_ID")
        TextBox9.DataBindings.Add("Text", ds3, "pname.Patern_Budget")
        CalendarCombo11.DataBindings.Add("bindablevalue", ds3, "pname.Patern_Datealarm")
        CalendarCombo8.DataBindings.Add("bindablevalue", ds3, "pname.Patern_Date")
        CalendarCombo6.DataBindings.Add("bindablevalue", ds3, "pname.redate")
        CalendarCombo7.DataBindings.Add("bindablevalue", ds3, "pname.Patern_End")
        MultiColumnCombo3.DataBindings.Add("value", ds3, "pname.Group_ID")
        MultiColumnCombo8.DataBindings.Add("value", ds3, "pname.Type_CourseID")
        MultiColumnCombo6.DataBindings.Add("value", ds3, "pname.Organize_ID")
        MultiColumnCombo7.DataBindings.Add("value", ds3, "pname.InstitueTrainID")
        CalendarCombo10.DataBindings.Add("bindablevalue", ds3, "pname.Patern_Time")
        CalendarCombo9.DataBindings.Add("bindablevalue", ds3, "pname.Patern_EndTime")
        MultiColumnCombo5.DataBindings.Add("value", ds3, "pname.TN_Type_PaternID")
        EmptyAsNull(Me)
        chkbind3 = True
    End Sub

    Private Sub getrefeed()
        sql = "select * from TN_RefeedBack where Rnum =  " & GridEX7.GetValue(0) & " and  personid = " & GridEX7.GetValue(5) & " "
        Try
            dsref.Tables("Ref").Clear()
        Catch ex As Exception

        End Try
        daref.GetDataset(dsref, sql, "Ref")
        GridEX8.DataSource = dsref.Tables("Ref")

    End Sub

End Class
