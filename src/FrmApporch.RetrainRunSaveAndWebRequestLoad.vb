Partial Public Class FrmApporch
    Inherits System.Windows.Forms.Form

    Private Sub sublinkold()


        sql = "select group_id ,course_id,Organize_ID,InstitueTrainID,TN_Type_PaternID,writeby,Checkby,Patern_Hour,Patern_descrition,Patern_Point," _
              & "Trainpasspoint ,Patern_Reason,Patern_Budget,Patern_Time,Patern_EndTime,Type_CourseID from TN_Patern__Course where  patern_id = " & GridEX6.GetValue(8) & " and companyid = " & CompanyID & " "
        Try
            ds.Tables("sold").Clear()
        Catch ex As Exception
        End Try
        dsubold.GetDataset(ds, sql, "sold")

        For Each r As DataRow In ds.Tables("sold").Rows

            MccOrga.Value = r("Organize_ID")
            MccInstitue.Value = r("InstitueTrainID")
            MultiColumnCombo1.Value = r("TN_Type_PaternID")
            TextBox3.Text = Trim(r("Patern_Hour") & "")
            Mcctype1.Value = r("Type_CourseID")
            TextBox12.Text = Trim(r("Trainpasspoint") & "")

            TextBox1.Text = Trim(r("Patern_Point") & "")
            TextBox6.Text = Trim(r("Patern_Budget") & "")
            Caltime.BindableValue = r("Patern_Time")
            Caltimeend.BindableValue = r("Patern_EndTime")
            MccCourse.Value = r("course_id")
            MultiColumnCombo2.Value = r("group_id")
            CalendarCombo4.BindableValue = Today
            CalendarCombo2.BindableValue = Today
            CalendarCombo3.BindableValue = Today
        Next


    End Sub
    Private Sub countNNN()

        sql = "select max(Patern_N) from TN_Patern__Course where patern_Name = '" & Replace(GridEX6.GetValue(1) & "", "'", "''") & "'"
        Try
            ds.Tables("maxtnnn").Clear()
        Catch ex As Exception
        End Try
        daappco.GetDataset(ds, sql, "maxtnnn")
        Dim maxpa As Integer
        maxpa = CType(ds.Tables("maxtnnn").Rows(0).Item(0), Integer)
        maxpa = maxpa + 1
        TextBox7.Text = maxpa
        TextBox4.Text = GridEX6.GetValue(1)
    End Sub
    Private Sub updata()
        Dim dp2 As Date = CalendarCombo2.BindableValue
        Try
            CalendarCombo5.BindableValue = dp2.AddDays(TextBox17.Text)
        Catch ex As Exception
        End Try
        PullBound(BindingContext(dst2, "ct2"))
        BindingContext(dst2, "ct2").EndCurrentEdit()
        If daup.BeginTransactionUpdate(dst2, "ct2") = False Then
            daup.TransactionCommit()
        Else
            daup.TransactionRollback()
            Exit Sub
        End If
        CommitTransaction()
        App.msgBoxNew.msgSaveComplete()
        Dim xprinid As Integer
        sql = "select Max(Patern_ID) from TN_Patern__Course where CompanyID = " & CompanyID & " "
        Try
            ds.Tables("MaxID").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "MaxID")
        xprinid = CType(ds.Tables("MaxID").Rows(0).Item(0), Integer)
        sql = "select Personid from TN_TrainPerson where patern_id = " & GridEX6.GetValue(8) & " "
        Try
            ds.Tables("pppi").Clear()
        Catch ex As Exception
        End Try
        daT2.GetDataset(ds, sql, "pppi")
        sqlnone = ds.Tables("pppi").Rows.Count
        If App.msgBoxNew.msgChkaddpersonold = True Then
            cExecute = New connExecute
            For Each r2 As DataRow In ds.Tables("pppi").Rows
                cmdsqlStr = " insert into TN_TrainPerson ( PersonID,Patern_ID,Tmp_status)   values (?,?,?)"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "NM", r2("personid") & "")
                cExecute.sqlParameter_Value("@p2", "NM", xprinid & "")
                cExecute.sqlParameter_Value("@p3", "B", 0)
                cExecute.ExecuteNonQuery()
            Next
        End If

    End Sub
    Private Sub CommitTransaction()
        daup.TransactionCommit()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        updata()
        ' A run that was not saved (updata rolled back) leaves the old run to be re-trained.
        If dst2.Tables("ct2").GetChanges() IsNot Nothing Then Exit Sub
        cExecute = New connExecute
        sql = "Update  TN_Patern__Course set Chkretrain = 1 where patern_id = '" & Replace(GridEX6.GetValue(8) & "", "'", "''") & "' "

        cExecute.sqlStr = sql
        cExecute.cmdConnection()
        cExecute.Transaction()
        cExecute.ExecuteNonQuery()
        T2chkpat()
    End Sub

    Private Sub datata3()
        Dim p As String
        Dim df2 As String
        Dim countwebtop3 As Integer
        sql = "SELECT DISTINCT      TN_SQweb.patname,                " _
              & "TN_RQweb.Rnum, TN_RQweb.Lperson, TN_SQweb.sday, PNT_Person.FnameT, PNT_Person.LnameT as hoo, TN_RQweb.Rperson,                      " _
              & " PNT_Person_1.FnameT AS Expr1, PNT_Person_1.LnameT AS Expr2 FROM         TN_SQweb INNER JOIN                      TN_RQweb ON TN_SQweb.Rnum = TN_RQweb.Rnum INNER JOIN                      " _
              & "PNT_Person PNT_Person_1 ON TN_RQweb.Rperson = PNT_Person_1.PersonID LEFT OUTER JOIN                      PNT_Person ON TN_RQweb.Lperson = PNT_Person.PersonID where TN_SQweb.companyid = " & CompanyID & " and TN_SQweb.cret = 0   "

        Try
            dst2.Tables("df3").Clear()
        Catch ex As Exception
        End Try
        Try
            daT2.GetDataset(dst2, sql, "df3")
        Catch ex As Exception
            Exit Sub
        End Try
        For Each rrrssa As DataRow In dst2.Tables("df3").Rows
            p = rrrssa("hoo") & ""
            rrrssa("hoo") = "" & rrrssa("FnameT") & "   " & p & "    "
            df2 = rrrssa("Expr1")
            rrrssa("Expr1") = "" & df2 & "   " & rrrssa("Expr2") & "    "
        Next
        countwebtop3 = dst2.Tables("df3").Rows.Count
        TabControl1.TabPages(2).Text = "(" & countwebtop3 & ")" & "หลักสูตรที่ขอเสนอการอบรมในWeb"
        If LangRe = "E" Then
            TabControl1.TabPages(2).Text = "(" & countwebtop3 & ")" & "Require training course on Web"

        End If
        GridEX7.DataSource = dst2.Tables("df3")
        Try
            Dim ss As String = "select * from TN_RQweb where Rnum = " & GridEX7.GetValue(0) & "  and  RQ2  is not null"
            dt = da.GetDataTable(ss, "table1")
        Catch ex As Exception
            Exit Sub
        End Try

        Try
            If dt.Rows.Count >= 1 Then
                GroupBox8.Visible = True
                If dt.Rows(0).Item("Rq1") = True Then
                    Me.trh1.Checked = True
                    Me.fh1.Checked = False
                Else
                    Me.trh1.Checked = False
                    Me.fh1.Checked = True
                End If
                TH1.Text = dt.Rows(0).Item("Ap0")

                Dim sql2 As String = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf01") & "  "
                dt1 = da.GetDataTable(sql2, "table1")
                Label44.Text = "" & Label44.Text & "  " & dt.Rows(0).Item("dApq1") & " ชื่อ ผู้แสดงความเห็น: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""



                If dt.Rows(0).Item("Rq0") = True Then
                    Me.trp1.Checked = True
                    Me.fp1.Checked = False
                Else
                    Me.trp1.Checked = False
                    Me.fp1.Checked = True
                End If
                Tp1.Text = dt.Rows(0).Item("Ap111")

                Dim sql3 As String = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf1") & "  "
                dt1 = da.GetDataTable(sql3, "table1")
                Label45.Text = "" & Label45.Text & "  " & dt.Rows(0).Item("dApq0") & " ชื่อ ผู้ประเมิน: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""

                If dt.Rows(0).Item("RQ02") = True Then
                    Me.trh2.Checked = True
                    Me.fh2.Checked = False
                Else
                    Me.trh2.Checked = False
                    Me.fh2.Checked = True
                End If
                Th2.Text = dt.Rows(0).Item("Ap02")

                Dim sql4 As String = "select * from Pnt_person where personid = " & dt.Rows(0).Item("personf02") & "  "
                dt1 = da.GetDataTable(sql4, "table1")
                Label46.Text = "" & Label46.Text & "  " & dt.Rows(0).Item("dApq02") & " ชื่อ ผู้แสดงความเห็น: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""

                If dt.Rows(0).Item("RQ2") = True Then
                    Me.trp2.Checked = True
                    Me.fp2.Checked = False
                Else
                    Me.trp2.Checked = False
                    Me.fp2.Checked = True
                End If
                Tp2.Text = dt.Rows(0).Item("Ap2")

                Dim sql5 As String = "select * from Pnt_person where personid = " & dt.Rows(0).Item("Lperson") & "  "
                dt1 = da.GetDataTable(sql5, "table1")
                Label47.Text = "" & Label47.Text & "  " & dt.Rows(0).Item("dApq2") & " ชื่อ ผู้ประเมิน: " & dt1.Rows(0).Item("Fnamet") & "  " & dt1.Rows(0).Item("Lnamet") & ""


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
        Catch

            GroupBox8.Visible = False

        End Try
    End Sub

    Private Sub MultiColumnCombo3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo3.ValueChanged
        getcourse2()

    End Sub
    Private Sub getchkname()
        Try
            If GridEX7.GetValue(1) = "" Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        sql = "    select * from TN_Patern__Course where Patern_Name =  '" & Replace(GridEX7.GetValue(1) & "", "'", "''") & "'   "
        Try
            ds3.Tables("pname").Clear()
        Catch ex As Exception
        End Try
        dat3.GetDataset(ds3, sql, "pname")
        If ds3.Tables("pname").Rows.Count = 0 Then
            sql = "    select * from TN_Patern__Course where companyid = " & CompanyID & "   "
            Try
                ds3.Tables("pname").Clear()
            Catch ex As Exception
            End Try
            dat3.GetDataset(ds3, sql, "pname")
            TextBox11.Text = GridEX7.GetValue(1)
            TextBox14.Text = ""
            MultiColumnCombo6.Text = ""
            MultiColumnCombo7.Text = ""
            MultiColumnCombo5.Text = ""
            TextBox10.Text = ""
            MultiColumnCombo8.Text = ""
            TextBox5.Text = ""
            TextBox8.Text = ""
            TextBox9.Text = ""
            CalendarCombo7.BindableValue = Today
            CalendarCombo8.BindableValue = Today
            CalendarCombo10.Text = ""
            CalendarCombo9.Text = ""
            MultiColumnCombo4.Text = ""
            MultiColumnCombo3.Text = ""
            If chkbind3 = False Then
                binddingtab3()
            End If
            Newrecord1()
            TextBox11.Text = GridEX7.GetValue(1)
        Else
            If chkbind3 = False Then
                binddingtab3()
                Try
                    TextBox11.Text = GridEX7.GetValue(1)
                Catch ex As Exception
                End Try

            End If
            Newrecord1()
            countNNN1()
            sublinkold1()
            CalendarCombo7.BindableValue = Today
            CalendarCombo8.BindableValue = Today
            CalendarCombo11.BindableValue = Today
        End If
    End Sub
    Private Sub Newrecord1()
        Dim drpoi As DataRow = ds3.Tables("pname").NewRow
        drpoi("Trainstatus") = False
        drpoi("ftfy1") = False
        drpoi("ftfy2") = False
        drpoi("showweb") = False
        drpoi("mixsee") = False
        drpoi("Chkretrain") = False
        drpoi("CompanyID") = CompanyID
        ds3.Tables("pname").Rows.Add(drpoi)
        BindingContext(ds3, "pname").Position = ds3.Tables("pname").Rows.Count - 1
    End Sub
    Private Sub countNNN1()

        sql = "select max(Patern_N) from TN_Patern__Course where patern_Name = '" & Replace(GridEX7.GetValue(1) & "", "'", "''") & "'"
        Try
            ds.Tables("maxtnnn").Clear()
        Catch ex As Exception
        End Try
        daappco.GetDataset(ds, sql, "maxtnnn")
        Dim maxpa As Integer
        maxpa = CType(ds.Tables("maxtnnn").Rows(0).Item(0), Integer)
        maxpa = maxpa + 1
        TextBox10.Text = maxpa
        TextBox11.Text = GridEX7.GetValue(1)
    End Sub

End Class
