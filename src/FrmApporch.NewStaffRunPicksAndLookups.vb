Option Strict Off
Option Explicit On
Imports iAnywhere.Data.AsaClient
Imports System.Data.DataRow
Imports System.Data.DataTable
Imports System.Data.OleDb
Partial Public Class FrmApporch
    Inherits System.Windows.Forms.Form


    Private Sub getcog()
        If CheckBox2.Checked = True Then
            getchkca()
            sql = " Select  DISTINCT                      TN_GroupCourse.Group_Name, TN_Course.Course_Name, TN_Course.Course_Code, TN_Course.Course_ID,  " & _
            "                    TN_Newbang.cT FROM         TN_GroupCourse INNER JOIN                      TN_Course ON TN_GroupCourse.Group_ID = TN_Course.Group_ID " & _
            "LEFT OUTER JOIN                      TN_Newbang ON TN_Course.Course_ID = TN_Newbang.course_id WHERE     TN_Course.CompanyID = " & CompanyID & "        "

        Else

            sql = " Select  DISTINCT                      TN_GroupCourse.Group_Name, TN_Course.Course_Name, TN_Course.Course_Code, TN_Course.Course_ID,  " & _
          "                    TN_Newbang.cT FROM         TN_GroupCourse INNER JOIN                      TN_Course ON TN_GroupCourse.Group_ID = TN_Course.Group_ID " & _
          "LEFT OUTER JOIN                      TN_Newbang ON TN_Course.Course_ID = TN_Newbang.course_id WHERE     TN_Course.CompanyID = " & CompanyID & "   and TN_Newbang.personid =  " & GridEX1.GetValue(9) & ""
        End If

        Try
            ds.Tables("cog").Clear()
        Catch ex As Exception

        End Try

        daappco.GetDataset(ds, sql, "cog")
        GridEX4.DataSource = ds.Tables("cog")
        If CheckBox2.Checked = True Then
            If ds.Tables("ckk1").Rows.Count = 0 Then
                GridEX4.MoveFirst()
                Dim i As Integer = 1
                For Each ro As DataRow In ds.Tables("cog").Rows
                    ro("cT") = 0
                Next

            Else
            End If
        End If
    End Sub

    Private Sub getpayoy()

        Try

            If Trim(GridEX4.GetValue(2) & "") = "" Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try





        If CheckBox2.Checked = True Then
            sql = " SELECT   distinct  TN_Patern__Course.Patern_ID, TN_Patern__Course.Patern_Date, TN_Patern__Course.Patern_End, " & _
                "                      TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_Point, TN_Patern__Course.Patern_N, " & _
                "                      TN_Patern__Course.Patern_Time, TN_Patern__Course.Patern_EndTime, TN_Newbang.cT, TN_Newbang.pT FROM         TN_Patern__Course LEFT OUTER JOIN " & _
            "                      TN_Newbang ON TN_Patern__Course.Patern_ID = TN_Newbang.patern_id where  TN_Patern__Course.course_id = " & GridEX4.GetValue(1) & " and TN_Patern__Course.Trainstatus = 0  " & ckk1 & "   "
        Else

            sql = " SELECT   distinct   TN_Patern__Course.Patern_ID, TN_Patern__Course.Patern_Date, TN_Patern__Course.Patern_End, " & _
               "                      TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_Point, TN_Patern__Course.Patern_N, " & _
               "                      TN_Patern__Course.Patern_Time, TN_Patern__Course.Patern_EndTime, TN_Newbang.cT, TN_Newbang.pT FROM         TN_Patern__Course LEFT OUTER JOIN " & _
           "                      TN_Newbang ON TN_Patern__Course.Patern_ID = TN_Newbang.patern_id where  TN_Patern__Course.course_id = " & GridEX4.GetValue(1) & " and TN_Patern__Course.Trainstatus = 0  and TN_Newbang.personid =  " & GridEX1.GetValue(9) & " and  TN_Patern__Course.CompanyID = " & CompanyID & ""
        End If
        Try
            ds.Tables("pcog").Clear()
        Catch ex As Exception

        End Try

        daappco.GetDataset(ds, sql, "pcog")
        GridEX5.DataSource = ds.Tables("pcog")
    End Sub

    Private Sub GridEX4_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridEX4.SelectionChanged
        getpayoy()
    End Sub
    Private Sub updateyoy()
        cExecute = New connExecute
        For Each row As DataRow In ds.Tables("pcog").Rows

            If row.RowState = DataRowState.Unchanged Then
                Try
                    If row("pT") = True Then
                        Dim patern_id, personid, course_id As Integer
                        patern_id = row("patern_id")
                        personid = GridEX1.GetValue(9)
                        course_id = GridEX4.GetValue(1)

                        sql = "select * from TN_Newbang where patern_id = " & row("patern_id") & " and personid = " & GridEX1.GetValue(9) & " "
                        Try
                            ds.Tables("ddd").Clear()
                        Catch ex As Exception

                        End Try

                        daappco.GetDataset(ds, sql, "ddd")

                        If ds.Tables("ddd").Rows.Count = 0 Then
                            cmdsqlStr = " insert into TN_Newbang ( PersonID,Patern_ID,Course_id , pT,cT,copyt)   values (?,?,?,?,?,?)"
                            cExecute.sqlStr = cmdsqlStr
                            cExecute.cmdConnection()

                            cExecute.sqlParameter_Value("@p1", "NM", personid & "")
                            cExecute.sqlParameter_Value("@p2", "NM", patern_id & "")
                            cExecute.sqlParameter_Value("@p3", "NM", course_id)
                            cExecute.sqlParameter_Value("@p4", "B", 1)
                            cExecute.sqlParameter_Value("@p5", "B", 1)
                            cExecute.sqlParameter_Value("@p6", "B", 0)
                            cExecute.ExecuteNonQuery()
                        End If
                    End If
                Catch ex As Exception

                End Try

            ElseIf row.RowState = DataRowState.Modified Then
                If row("pT") = True Then

                    Dim patern_id, personid, course_id As Integer
                    patern_id = row("patern_id")
                    personid = GridEX1.GetValue(9)
                    course_id = GridEX4.GetValue(1)

                    sql = "select * from TN_Newbang where patern_id = " & patern_id & " and personid = " & personid & " "
                    Try
                        ds.Tables("ddd").Clear()
                    Catch ex As Exception

                    End Try
                    daappco.GetDataset(ds, sql, "ddd")

                    If ds.Tables("ddd").Rows.Count = 0 Then
                    cmdsqlStr = " insert into TN_Newbang ( PersonID,Patern_ID,Course_id , pT,cT,copyt)   values (?,?,?,?,?,?)"
                    cExecute.sqlStr = cmdsqlStr
                    cExecute.cmdConnection()

                    cExecute.sqlParameter_Value("@p1", "NM", personid & "")
                    cExecute.sqlParameter_Value("@p2", "NM", patern_id & "")
                    cExecute.sqlParameter_Value("@p3", "NM", course_id)
                    cExecute.sqlParameter_Value("@p4", "B", 1)
                    cExecute.sqlParameter_Value("@p5", "B", 1)
                    cExecute.sqlParameter_Value("@p6", "B", 0)
                    cExecute.ExecuteNonQuery()
                    Else
                        sql = "Update  TN_Newbang set pT = 1, cT = 1   Where Patern_ID = " & patern_id & " and PersonID =  " & personid & " "
                        cExecute.sqlStr = sql
                        cExecute.cmdConnection()
                        cExecute.Transaction()
                        cExecute.ExecuteNonQuery()
                    End If

                Else
                    Dim patern_id, personid, course_id As Integer
                    patern_id = row("patern_id")
                    personid = GridEX1.GetValue(9)
                    course_id = GridEX4.GetValue(1)

                    sql = "Delete from TN_Newbang Where Patern_ID = " & patern_id & " and PersonID =  " & personid & _
                    "   and course_id = " & course_id & " "

                    cExecute.sqlStr = sql
                    cExecute.cmdConnection()
                    cExecute.Transaction()
                    cExecute.ExecuteNonQuery()
                End If
            End If
        Next
        App.msgBoxNew.msgSaveComplete()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        updateyoy()
        getcog()
        getchk()
        getauto()

    End Sub

    Private Sub getchk()
        sql = "  select distinct personid , patern_id   from TN_Newbang where copyt = 0   "
        Try
            ds.Tables("c1").Clear()
        Catch ex As Exception

        End Try

        da12.GetDataset(ds, sql, "c1")
        If ds.Tables("c1").Rows.Count = 0 Then
            Button5.Text = " มีเงื่อนไขกำหนดหลักสูตรที่ยังไม่อัพเดต (0)ข้อมูล                    "
            If LangRe = "E" Then Button5.Text = "Training course to not update (0)Data"
        Else
            Button5.Text = " มีเงื่อนไขกำหนดหลักสูตรที่ยังไม่อัพเดต (" & ds.Tables("c1").Rows.Count & ")ข้อมูล                    "
            If LangRe = "E" Then Button5.Text = "Training course to not update (" & ds.Tables("c1").Rows.Count & ") Data"
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If App.msgBoxNew.msgcopy Then
            updatebang()
            getchk()
        End If
    End Sub


    Private Sub updatebang()
        cExecute = New connExecute
        For Each row As DataRow In ds.Tables("c1").Rows
            Dim patern_id, personid As Integer
            patern_id = row("patern_id")
            personid = row("personid")
            cmdsqlStr = " insert into TN_TrainPerson ( PersonID,Patern_ID,Tmp_status)   values (?,?,?)"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()

            cExecute.sqlParameter_Value("@p1", "NM", personid & "")
            cExecute.sqlParameter_Value("@p2", "NM", patern_id & "")
            cExecute.sqlParameter_Value("@p3", "B", 0)

            cExecute.ExecuteNonQuery()

            sql = "Update  TN_Newbang set copyt = 1   Where PersonID =  " & personid & _
                    "    and patern_id = " & patern_id & "  "

            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
        Next

        App.msgBoxNew.msgSaveComplete()
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        getcog()
        getpayoy()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked = True Then
            CalendarCombo1.Enabled = True
        Else
            CalendarCombo1.Enabled = False
        End If

    End Sub

    Private Sub getauto()
        sql = "  Select  TN_Newapp.personid FROM         TN_Newapp INNER JOIN                      PNT_Person ON TN_Newapp.personid = PNT_Person.PersonID" & _
        " WHERE     (TN_Newapp.auto = 1) AND (PNT_Person.CompanyID = " & CompanyID & " )"

        Try
            ds.Tables("ao").Clear()
        Catch ex As Exception

        End Try

        da12.GetDataset(ds, sql, "ao")
        If ds.Tables("ao").Rows.Count = 0 Then
            Button6.Text = "แสดงข้อมูลพนักงานที่ถูกเลือก = (0)คน"
            If LangRe = "E" Then Button6.Text = "Show select all data =(0)Person"
        Else
            Button6.Text = "แสดงข้อมูลพนักงานที่ถูกเลือก = (" & ds.Tables("ao").Rows.Count & ")คน"
            If LangRe = "E" Then Button6.Text = "Show select all data = (" & ds.Tables("ao").Rows.Count & ") Person"
        End If

    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        getfrist2()
    End Sub
    Private Sub T2chkpat()
        Dim sdate, edate As Date
        sdate = Today()
        edate = sdate.AddDays(30)
        sql = " select  * from TN_Patern__Course where redate between  '" & ConvertDate(sdate) & "'  and '" & ConvertDate(edate) & "'   and companyid = " & CompanyID & " and Chkretrain = 0 "
        Try
            dst2.Tables("ct23").Clear()
        Catch ex As Exception

        End Try
        Try
            daT2.GetDataset(dst2, sql, "ct23")
            GridEX6.DataSource = dst2.Tables("ct23")
            If dst2.Tables("ct23").Rows.Count <> 0 Then
                TabControl1.SelectedIndex = 1
                TabControl1.TabPages(1).Text = "หลักสูตรที่มีการกำหนดวันหมดอายุ (" & dst2.Tables("ct23").Rows.Count & ") หลักสูตร"
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub getcourse2()
        If MultiColumnCombo3.Text = "" Then Exit Sub
        sql = "select *  from TN_Course where group_id = " & MultiColumnCombo3.Value & " "
        Try

        Catch ex As Exception

        End Try

        Try
            ds.Tables("TN_Course2").Clear()
        Catch ex As Exception

        End Try
        da33.GetDataset(ds, sql, "TN_Course2")
        MultiColumnCombo4.DataSource = ds.Tables("TN_Course2")
    End Sub
    Private Sub getcourse()
        sql = "select *  from TN_Course  "
        Try

        Catch ex As Exception

        End Try

        Try
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception

        End Try
        da33.GetDataset(ds, sql, "TN_Course")
        MccCourse.DataSource = ds.Tables("TN_Course")

    End Sub
    Private Sub getInstitue()
        GetMasterData.GetInstitue(dst2, daT2)
        MccInstitue.DataSource = dst2.Tables("TN_InstitueTrain")
        MultiColumnCombo7.DataSource = dst2.Tables("TN_InstitueTrain")
    End Sub

    Private Sub getorganize()
        GetMasterData.GetOrganize(dst2, daT2)
        MccOrga.DataSource = dst2.Tables("TN_Organize")
        MultiColumnCombo6.DataSource = dst2.Tables("TN_Organize")
    End Sub

    Private Sub getgroup()
        GetMasterData.GetGroupCourse(dst2, daT2)
        MultiColumnCombo2.DataSource = dst2.Tables("TN_GroupCourse")
        MultiColumnCombo3.DataSource = dst2.Tables("TN_GroupCourse")
    End Sub

    Private Sub bindding()
        CheckBox6.DataBindings.Add("Checked", dst2, "ct2.showweb")
        TextBox12.DataBindings.Add("text", dst2, "ct2.Trainpasspoint")
        txtPatern_ID.DataBindings.Add("text", dst2, "ct2.Patern_ID")

        TextBox1.DataBindings.Add("text", dst2, "ct2.Patern_Point")
        TextBox17.DataBindings.Add("text", dst2, "ct2.reday")

        TextBox3.DataBindings.Add("text", dst2, "ct2.Patern_Hour")
        TextBox4.DataBindings.Add("Text", dst2, "ct2.Patern_Name")
        TextBox7.DataBindings.Add("Text", dst2, "ct2.Patern_N")
        MccCourse.DataBindings.Add("value", dst2, "ct2.Course_ID")

        TextBox6.DataBindings.Add("Text", dst2, "ct2.Patern_Budget")
        CalendarCombo4.DataBindings.Add("bindablevalue", dst2, "ct2.Patern_Datealarm")
        CalendarCombo3.DataBindings.Add("bindablevalue", dst2, "ct2.Patern_Date")
        CalendarCombo5.DataBindings.Add("bindablevalue", dst2, "ct2.redate")
        CalendarCombo2.DataBindings.Add("bindablevalue", dst2, "ct2.Patern_End")
        MultiColumnCombo2.DataBindings.Add("value", dst2, "ct2.Group_ID")
        Mcctype1.DataBindings.Add("value", dst2, "ct2.Type_CourseID")
        MccOrga.DataBindings.Add("value", dst2, "ct2.Organize_ID")
        MccInstitue.DataBindings.Add("value", dst2, "ct2.InstitueTrainID")
        Caltime.DataBindings.Add("bindablevalue", dst2, "ct2.Patern_Time")
        Caltimeend.DataBindings.Add("bindablevalue", dst2, "ct2.Patern_EndTime")
        MultiColumnCombo1.DataBindings.Add("value", dst2, "ct2.TN_Type_PaternID")
        EmptyAsNull(Me)

    End Sub

    Private Sub gettypetrain()
        GetMasterData.GetTypetrain(dst2, daT2)
        Mcctype1.DataSource = dst2.Tables("TN_Type_Course")
        MultiColumnCombo8.DataSource = dst2.Tables("TN_Type_Course")
    End Sub
    Private Sub gettype_Patern()
        GetMasterData.GetTN_Type_PaternID(dst2, daT2)
        MultiColumnCombo1.DataSource = dst2.Tables("TN_Type_Patern")
        MultiColumnCombo5.DataSource = dst2.Tables("TN_Type_Patern")
    End Sub
    Private Sub Newrecord()
        Dim nrow As DataRow
        nrow = dst2.Tables("ct2").NewRow
        nrow("Trainstatus") = False
        nrow("ftfy1") = False
        nrow("ftfy2") = False
        nrow("showweb") = False
        nrow("mixsee") = False
        nrow("Chkretrain") = False
        nrow("CompanyID") = CompanyID
        dst2.Tables("ct2").Rows.Add(nrow)
        Me.BindingContext(dst2, "ct2").Position = dst2.Tables("ct2").Rows.Count - 1
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Newrecord()
        countNNN()
        sublinkold()
    End Sub

    Private Sub GridEX6_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridEX6.SelectionChanged
        If Trim(GridEX6.GetValue(8) & "") = "" Then Exit Sub
        Dim sdate, edate As Date
        sdate = Today()
        edate = sdate.AddDays(30)
        sql = " select  * from TN_Patern__Course where redate between  '" & ConvertDate(sdate) & "'  and '" & ConvertDate(edate) & "'   and companyid = " & CompanyID & "  and patern_id  = " & GridEX6.GetValue(8) & ""
        Try
            dst2.Tables("ct2").Clear()
        Catch ex As Exception

        End Try

        daup.GetDataset(dst2, sql, "ct2")

    End Sub

End Class
