''' <summary>
''' Collects a yes/no checklist for each training course in a chosen year or month range and prints
''' a report filtered by those answers. On load the form makes sure TN_tmpReportF21 exists, builds
''' the in-memory course table (plname) and checklist table (Z_T2) and binds them to the grid as
''' parent and child, then fills the two month combos. getpatname reloads the courses for the period
''' and seeds six checklist rows per course from the answers saved for this computer. Button2 first
''' saves the grid answers through TmpSave, because the report SQL inner-joins TN_tmpReportF21 on
''' the computer name. The fields h1 and h2 carry the month range from pat4 to both getpatname and
''' Button2, and chkload blocks date-driven reloads until loading has finished.
''' </summary>
Public Class frmf2_1
    ''' <summary>
    ''' All reads in this form go through this one object; inserts and deletes go through
    ''' connExecute instead.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")
    ''' <summary>
    ''' Holds the tables plname, Z_T2, TN_tmpReportF21, E and vt, which stay in place between calls
    ''' and are cleared before each refill.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Holds only the month list table "Select", which both month combos share.
    ''' </summary>
    Dim ds_Find As New DataSet
    Dim sd As Integer = Nothing
    Dim topic As Integer = Nothing  'กำหนดหัวข้อ ว่าต้องเพิ่มหรือไม่เพิ่ม
    ''' <summary>
    ''' Start and end month numbers (1 to 12) set by pat4 and used as inclusive bounds; both are 0
    ''' until a month name has matched.
    ''' </summary>
    Dim h1 As Integer
    Dim h2 As Integer
    Dim chktext As Integer
    ''' <summary>
    ''' Stays 0 while the form loads and becomes 100 at the end of Load, so
    ''' CalendarCombo1_ValueChanged ignores the date set during loading.
    ''' </summary>
    Dim chkload As Integer

    ''' <summary>
    ''' LoadG3 must run before getpatname, because getpatname clears and fills the plname and Z_T2
    ''' tables that LoadG3 creates and binds.
    ''' </summary>
    Private Sub frmf2_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call UpdateDatabase()
        Call LoadG3()
        ' Setting the date raises CalendarCombo1_ValueChanged, which does nothing yet because
        ' chkload is still 0.
        CalendarCombo1.Value = Now
        Call getpatname()
        Call getmccselect()
        chkload = 100
    End Sub
    Private Sub UpdateDatabase()
        Try
            ' Probe query: if TN_tmpReportF21 cannot be read, it is assumed missing and created.
            ' Its primary key is Patern_Name and ComName: one row per course and computer.
            da.GetDataset(New DataSet, "select top 1 * from TN_tmpReportF21", "table1")
        Catch ex As Exception
            Dim dbfrm As New connExecute

            ' Q1 to Q6 receive the six checklist answers as 0 or 1 from TmpSave, which always
            ' writes 0 into Num.
            cmdsqlStr = "CREATE TABLE [dbo].[TN_tmpReportF21]([Patern_Name] [nvarchar](250) NOT NULL," & _
                    "[Q1] [bit] NULL,[Q2] [bit] NULL,[Q3] [bit] NULL,[Q4] [bit] NULL,[Q5] [bit] NULL,[Q6] [bit] NULL," & _
                    vbTab & "[Num] [nvarchar](20) NULL,[ComName] [nvarchar](50) NOT NULL, CONSTRAINT [PK_TN_tmpReportF21] PRIMARY KEY CLUSTERED ([Patern_Name] ASC, [ComName] ASC) ) ON [PRIMARY]"
            dbfrm.sqlStr = cmdsqlStr
            dbfrm.cmdConnection()
            dbfrm.ExecuteNonQuery()

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the checklist, totals the course hours, then sets the report's formulas and its SQL
    ''' from the selected course and period.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim frmRep As FrmReportView, T1 As String
        Dim str As String, AA As Double
        Dim valuechk As String
        Dim Rows As DataRow
        Chkpaty1 = Trim(CalendarCombo1.Value.Year)

        ' The culture name is saved here and restored at the end of the handler; only en-US is
        ' switched to th-TH, so any other culture is left as it is.
        valuechk = System.Globalization.CultureInfo.CurrentCulture.Name
        If valuechk = "en-US" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("th-TH")
        End If
        ' Must come first: the report joins TN_tmpReportF21 rows for this computer, so unsaved
        ' ticks would not reach the report.
        Call TmpSave()
        'หาข้อมูลชั่วโมงเรียน
        str = "select patern_id  , Patern_Hour " & _
        "from TN_Patern__Course " & _
        "where Patern_Name = '" & Replace(MultiColumnCombo3.Text, "'", "''") & "' and companyid =  " & CompanyID & " and DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & Chkpaty1 & "'  "

        ' On the first click table E does not exist yet, so Clear throws and the empty Catch lets
        ' GetDataset create the table.
        Try
            ds.Tables("E").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, str, "E")
        Dim n As Double = ds.Tables("E").Rows.Count
        AA = 0
        ' Sums Patern_Hour over the rows, for example 3 and 4.5 give AA = 7.5; if a conversion
        ' throws, AA keeps the total reached so far.
        Try
            For Each Rows In ds.Tables("E").Rows
                AA = AA + CStr(Rows.Item("Patern_Hour"))
            Next
        Catch ex As Exception
        End Try

        frmRep = New FrmReportView
        frmRep._ReportFile = New ReportClass
        T1 = "X"
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\f2-1year.rpt"
        ' The total hours go to the report as quoted text.
        cry1.Formulas(19) = "Hour = '" & AA & "'   "
        sql = ""
        ' Each optional fragment ends with "and" so that the fixed conditions appended below can
        ' follow it directly.
        If MultiColumnCombo3.Text.Trim <> "" Then
            sql = " TN_Patern__Course.Patern_Name = '" & Replace(MultiColumnCombo3.Text, "'", "''") & "'  and  "
        End If


        ' Month mode uses h1 and h2 from the last pat4 run inside getpatname; the month combos are
        ' not read again here.
        If RadioButton4.Checked = True Then
            sql += " DATEPART ( month  , TN_Patern__Course.Patern_Date  ) > = '" & h1 & "'  and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) < = '" & h2 & "' and  TN_Patern__Course.companyid = " & CompanyID & " and "
        End If

        ' Final query: with course A and months 3 to 6, the WHERE clause reads Patern_Name = 'A'
        ' and month >= 3 and month <= 6, followed by the year, company and flag conditions. The
        ' join keeps only courses that TmpSave wrote for this computer.
        sql = " FROM  COM_Company COM_Company INNER JOIN TN_Patern__Course TN_Patern__Course ON  COM_Company.ID_Company = TN_Patern__Course.CompanyID INNER JOIN  TN_tmpReportF21 AS TN_tmpReportF21 ON TN_Patern__Course.Patern_Name = TN_tmpReportF21.patern_name and TN_tmpReportF21.ComName = '" & System.Environment.MachineName & "'  where  " & _
            sql & "  DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & Chkpaty1 & "'  and  TN_Patern__Course.companyid = " & CompanyID & " and  TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 = 1  and TN_Patern__Course.f12 = 1 and  TN_Patern__Course.Type_CourseID = 1 and TN_Patern__Course.bid is not null     order by TN_Patern__Course.Patern_Name,  TN_Patern__Course.bid ASC,    TN_Patern__Course.Patern_ID ASC "


        ' Both bounds are encoded as year*100+month: for year Y, year mode sends Y*100 and
        ' Y*100+12, and months 3 to 6 send Y*100+3 and Y*100+6.
        If RadioButton3.Checked = True Then
            cry1.Formulas(20) = "TestSM = " & CalendarCombo1.Value.Year * 100 & ""
            cry1.Formulas(21) = "TestEM = " & CalendarCombo1.Value.Year * 100 + 12 & ""
        Else
            cry1.Formulas(20) = "TestSM = " & CalendarCombo1.Value.Year * 100 + h1 & ""
            cry1.Formulas(21) = "TestEM = " & CalendarCombo1.Value.Year * 100 + h2 & ""
        End If
        cry1.SQLQuery = sql
        cry1.Action = 1
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(valuechk)
    End Sub

    ''' <summary>
    ''' Turns the chosen start and end month names, Thai or English, into h1 and h2 (1 to 12). Any
    ''' other value leaves h1 or h2 at its previous value, which is 0 before the first match.
    ''' </summary>
    Private Sub pat4()
        Dim sd As Integer = 1
        Select Case mccSelect.Value
            Case "มกราคม", "January"
                h1 = 1
            Case "กุมภาพันธ์", "February"
                h1 = 2
            Case "มีนาคม", "March"
                h1 = 3
            Case "เมษายน", "April"
                h1 = 4
            Case "พฤษภาคม", "May"
                h1 = 5
            Case "มิถุนายน", "June"
                h1 = 6
            Case "กรกฎาคม", "July"
                h1 = 7
            Case "สิงหาคม", "August"
                h1 = 8

            Case "กันยายน", "September"
                h1 = 9
            Case "ตุลาคม", "October"
                h1 = 10
            Case "พฤศจิกายน", "November"
                h1 = 11
            Case "ธันวาคม", "December"
                h1 = 12
        End Select

        Select Case MultiColumnCombo1.Value
            Case "มกราคม", "January"
                h2 = 1
            Case "กุมภาพันธ์", "February"
                h2 = 2
            Case "มีนาคม", "March"
                h2 = 3
            Case "เมษายน", "April"
                h2 = 4
            Case "พฤษภาคม", "May"
                h2 = 5
            Case "มิถุนายน", "June"
                h2 = 6
            Case "กรกฎาคม", "July"
                h2 = 7
            Case "สิงหาคม", "August"
                h2 = 8

            Case "กันยายน", "September"
                h2 = 9
            Case "ตุลาคม", "October"
                h2 = 10
            Case "พฤศจิกายน", "November"
                h2 = 11
            Case "ธันวาคม", "December"
                h2 = 12
        End Select
    End Sub
    ''' <summary>
    ''' Reloads the course list for the current period and rebuilds the checklist rows under each
    ''' course from this computer's saved answers.
    ''' </summary>
    Private Sub getpatname()
        Dim Rows, DRows As DataRow
        Dim dataView As DataView


        ' pat4 runs first so that h1 and h2 match the month combos as they are now.
        Call pat4()
        If RadioButton3.Checked = True Then
            sql = "select distinct Patern_Name ,count(patern_id) as Num from TN_Patern__Course where Companyid = " & CompanyID & "  and ftfy1 = 1 and  ftfy2 = 1 and bid is not null and  Type_CourseID = 1 and DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & CalendarCombo1.Value.Year & "'  and  TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 = 1  and TN_Patern__Course.f12 = 1  group by Patern_Name "
        Else
            ' Month mode needs both months; until both are picked the method returns and the grid
            ' keeps its current rows.
            If mccSelect.Text = "" Or MultiColumnCombo1.Text = "" Then
                Exit Sub
            End If
            ' Num counts the rows per course; grouping by Patern_Name yields one row per name,
            ' which Relation1's parent key on plname requires.
            sql = "select distinct Patern_Name,count(patern_id) as Num from TN_Patern__Course where Companyid = " & CompanyID & "  and ftfy1 = 1 and  ftfy2 = 1 and bid is not null and  Type_CourseID = 1 and DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" & CalendarCombo1.Value.Year & "' and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) > = '" & h1 & "'  and DATEPART ( month  , TN_Patern__Course.Patern_Date  ) < = '" & h2 & "' and  TN_Patern__Course.ftfy1 = 1 and TN_Patern__Course.ftfy2 = 1  and TN_Patern__Course.f12 = 1  group by Patern_Name  "

        End If
        ' Z_T2 is cleared before its parent plname so that no child row is left pointing at a
        ' course that has been removed.
        Try
            ds.Tables("Z_T2").Clear()
        Catch ex As Exception
        End Try

        Try
            ds.Tables("plname").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "plname")
        ' The course combo is bound to the same plname table that the grid shows.
        MultiColumnCombo3.DataSource = ds.Tables("plname")

        Try
            ds.Tables("TN_tmpReportF21").Clear()
        Catch ex As Exception

        End Try
        ' Reads only the answers saved under this computer's name.
        sql = " select * from TN_tmpReportF21 Where ComName = '" & System.Environment.MachineName & "'"
        da.GetDataset(ds, sql, "TN_tmpReportF21")
        ' For each course, adds six child rows with N = 1 to 6. Row N takes saved column QN into
        ' its own Q1 column and defaults to false when the course has no saved row or the read
        ' fails.
        For Each Rows In ds.Tables("plname").Rows
            dataView = New DataView(ds.Tables("TN_tmpReportF21"))
            ' The name is matched with its quotes doubled, so names that contain an apostrophe
            ' still filter correctly.
            dataView.RowFilter = "Patern_Name ='" & Replace(Rows("Patern_Name").ToString, "'", "''") & "'"

            Dim DR As DataRow = ds.Tables("Z_T2").NewRow
            DR.Item("Patern_Name") = Rows.Item("Patern_Name")
            DR.Item("Name_") = "(ข้อ 5) กรณีการฝึกอบรมโดยการบรรยาย  กลุ่มละไม่เกิน 100 คน"
            DR.Item("Q1") = 0
            Try
                If dataView.Count > 0 Then
                    DR.Item("Q1") = dataView.Item(0).Item("Q1")
                End If
            Catch ex As Exception
            End Try
            ' N fixes the row's position and tells TmpSave which saved column (Q1 to Q6) the row
            ' maps back to.
            DR.Item("N") = 1
            ds.Tables("Z_T2").Rows.Add(DR)

            DR = ds.Tables("Z_T2").NewRow
            DR.Item("Patern_Name") = Rows.Item("Patern_Name")
            DR.Item("Name_") = "(ข้อ 5) กรณีการฝึกอบรมโดยการจัดกิจกรรมกลุ่ม กลุ่มละไม่เกิน50 ต่อ1วิทยากร"
            DR.Item("Q1") = 0
            Try
                If dataView.Count > 0 Then
                    DR.Item("Q1") = dataView.Item(0).Item("Q2")
                End If
            Catch ex As Exception
            End Try
            DR.Item("N") = 2
            ds.Tables("Z_T2").Rows.Add(DR)

            DR = ds.Tables("Z_T2").NewRow
            DR.Item("Patern_Name") = Rows.Item("Patern_Name")
            DR.Item("Name_") = "(ข้อ 5) กรณีการฝึกอบรมทักษะฝีมือซึ่งต้องมีภาคปฎิบัติ กลุ่มละไม่เกิน20 ต่อ 1 วิทยากร"
            DR.Item("Q1") = 0
            Try
                If dataView.Count > 0 Then
                    DR.Item("Q1") = dataView.Item(0).Item("Q3")
                End If
            Catch ex As Exception
            End Try
            DR.Item("N") = 3
            ds.Tables("Z_T2").Rows.Add(DR)

            DR = ds.Tables("Z_T2").NewRow
            DR.Item("Patern_Name") = Rows.Item("Patern_Name")
            DR.Item("Name_") = "(ข้อ 10) ประมาณการค่าใช้จ่าย(ก่อนดำเนินการฝึกอบรม)"
            DR.Item("Q1") = 0
            Try
                If dataView.Count > 0 Then
                    DR.Item("Q1") = dataView.Item(0).Item("Q4")
                End If
            Catch ex As Exception
            End Try
            DR.Item("N") = 4
            ds.Tables("Z_T2").Rows.Add(DR)

            DR = ds.Tables("Z_T2").NewRow
            DR.Item("Patern_Name") = Rows.Item("Patern_Name")
            DR.Item("Name_") = "(ข้อ 10) รายการค่าใช้จ่าย(ภายหลังการฝึกอบรมเสร็จสิ้น)"
            DR.Item("Q1") = 0
            Try
                If dataView.Count > 0 Then
                    DR.Item("Q1") = dataView.Item(0).Item("Q5")
                End If
            Catch ex As Exception
            End Try
            DR.Item("N") = 5
            ds.Tables("Z_T2").Rows.Add(DR)


            DR = ds.Tables("Z_T2").NewRow
            DR.Item("Patern_Name") = Rows.Item("Patern_Name")
            DR.Item("Name_") = " มีหนังสือรับรองวุฒิบัตร"
            DR.Item("Q1") = 0
            Try
                If dataView.Count > 0 Then
                    DR.Item("Q1") = dataView.Item(0).Item("Q6")
                End If
            Catch ex As Exception

            End Try
            DR.Item("N") = 6

            ds.Tables("Z_T2").Rows.Add(DR)

        Next
    End Sub

    ''' <summary>
    ''' Builds the two in-memory tables and binds the grid to them as parent and child. It must run
    ''' only once per form, because adding a second table named plname to ds throws.
    ''' </summary>
    Public Sub LoadG3()

        Dim ds_c2 As New DataTable
        ds_c2.TableName = "plname"
        ds_c2.Columns.Add(New DataColumn("Patern_Name", GetType(String)))
        ds_c2.Columns.Add(New DataColumn("Num", GetType(Integer)))
        ds.Tables.Add(ds_c2)

        ds_c2 = New DataTable
        ds_c2.TableName = "Z_T2"
        ds_c2.Columns.Add(New DataColumn("Patern_Name", GetType(String)))
        ds_c2.Columns.Add(New DataColumn("Name_", GetType(String)))
        ds_c2.Columns.Add(New DataColumn("Q1", GetType(Boolean)))
        ds_c2.Columns.Add(New DataColumn("N", GetType(Integer)))

        ds.Tables.Add(ds_c2)

        Try
            ' Creating the relation also adds a unique constraint on plname.Patern_Name, which is
            ' why each course name can appear only once.
            If Not ds.Relations.Contains("Relation1") Then
                ds.Relations.Add("Relation1", ds.Tables("plname").Columns("Patern_Name"), ds.Tables("Z_T2").Columns("Patern_Name"))
            End If
        Catch ex As Exception
        End Try

        GridEX3.SetDataBinding(ds, "plname")
        ' The grid's child level shows the Z_T2 rows of each course through Relation1.
        GridEX3.RootTable.ChildTables(0).DataMember = "Relation1"

    End Sub

    Private Sub MultiColumnCombo3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo3.Click
        Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' A course must be chosen; its name is passed to Frmedit21 through edit21 and the dialog opens
    ''' modally.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Button3.Enabled = True
        If MultiColumnCombo3.Text = "" Then
            MsgBox("กรุณาระบุชื่อหลักสูตร!!!")
            MultiColumnCombo3.Focus()
            Exit Sub
        End If
        edit21 = "" & MultiColumnCombo3.Text & ""
        Dim frm As New Frmedit21
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' CheckBox5 and CheckBox6 work as a pair in which exactly one is ticked. Unticking one ticks
    ''' the other, and the chain of events stops because the second assignment does not change the
    ''' state.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            CheckBox6.Checked = False
        Else
            CheckBox6.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' CheckBox2, 3 and 4 allow at most one tick, but unlike the 5/6 pair all three may be left
    ''' unticked.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox3.Checked = False
            CheckBox4.Checked = False

        Else

        End If

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox2.Checked = False
            CheckBox4.Checked = False
        Else

        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            CheckBox5.Checked = False
        Else
            CheckBox5.Checked = True
        End If

    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox2.Checked = False
            CheckBox3.Checked = False
        Else

        End If
    End Sub


    ''' <summary>
    ''' Setting the date raises CalendarCombo1_ValueChanged, which reloads the courses once loading
    ''' has finished.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            CalendarCombo1.Visible = True
            CalendarCombo1.Value = Today
        Else
            CalendarCombo1.Visible = False
        End If


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Column2 of the selected course row goes into tvt8 before FrmTN_vitopic opens.
        tvt8 = MultiColumnCombo3.DropDownList.GetValue("Column2")
        Dim frm As New FrmTN_vitopic
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' topic becomes 100 when TN_Vttopic has any row whose patern_id equals tvt8, and 0 otherwise.
    ''' </summary>
    Private Sub gettopic()
        topic = 0
        sql = "select * from TN_Vttopic where patern_id = '" & Replace(tvt8, "'", "''") & "' order by Vttopic_N desc "
        Try
            ds.Tables("vt").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "vt")
        If ds.Tables("vt").Rows.Count = 0 Then
            topic = 0

        Else
            topic = 100
        End If
    End Sub

    Private Sub MultiColumnCombo3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo3.ValueChanged
        Try
            ' Keeps tvt8 matched to the selected course; the empty Catch covers cases where
            ' GetValue throws.
            tvt8 = MultiColumnCombo3.DropDownList.GetValue("Column2")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            CalendarCombo1.Visible = True
            CalendarCombo1.Value = Today
        Else
            CalendarCombo1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the twelve-month list once; a second call would throw because ds_Find already
    ''' contains a table named Select.
    ''' </summary>
    Private Sub getmccselect()
        Dim Rows As DataRow
        Dim dt As DataTable
        Dim sq As Decimal
        Dim datalan1 As String() = {"มกราคม", "กุมภาพันธ์", "มีนาคม", "เมษายน", "พฤษภาคม", "มิถุนายน", "กรกฎาคม", "สิงหาคม", "กันยายน", "ตุลาคม", "พฤศจิกายน", "ธันวาคม"}
        Dim datalan2 As String() = {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}

        dt = New DataTable
        dt.TableName = "Select"
        dt.Columns.Add(New DataColumn("ID", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("ColName", GetType(String)))
        ' ID is numbered automatically from 1 in steps of 1, so the months get IDs 1 to 12 in list
        ' order.
        dt.Columns(0).AutoIncrement = True
        dt.Columns(0).AutoIncrementStep = 1
        dt.Columns(0).AutoIncrementSeed = 1
        ds_Find.Tables.Add(dt)

        ' LangRe "E" shows English month names and any other value shows Thai; pat4 accepts both
        ' spellings.
        If LangRe = "E" Then
            For sq = 0 To datalan2.Length - 1
                Rows = ds_Find.Tables("Select").NewRow
                Rows.Item(1) = datalan2(sq)
                ds_Find.Tables("Select").Rows.Add(Rows)
            Next
            mccSelect.SetDataBinding(ds_Find, "Select")
            MultiColumnCombo1.SetDataBinding(ds_Find, "Select")
        Else
            For sq = 0 To datalan1.Length - 1
                Rows = ds_Find.Tables("Select").NewRow
                Rows.Item(1) = datalan1(sq)
                ds_Find.Tables("Select").Rows.Add(Rows)
            Next
            mccSelect.SetDataBinding(ds_Find, "Select")
            MultiColumnCombo1.SetDataBinding(ds_Find, "Select")
            ' Blank texts keep month mode waiting in getpatname until the user picks both months.
            mccSelect.Text = ""
            MultiColumnCombo1.Text = ""
        End If
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
    End Sub

    ''' <summary>
    ''' Picking the start or the end month switches to month mode and reloads the list, which waits
    ''' for both months.
    ''' </summary>
    Private Sub MultiColumnCombo1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.ValueChanged, mccSelect.ValueChanged
        RadioButton4.Checked = True
        Call getpatname()
    End Sub

    ''' <summary>
    ''' Year mode reloads the courses at once; month mode reloads only when RadioButton4 is clicked
    ''' or a month changes.
    ''' </summary>
    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        If RadioButton3.Checked = True Then
            Call getpatname()

        Else
            mccSelect.Enabled = False
            MultiColumnCombo1.Enabled = False
        End If
    End Sub

    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        If RadioButton4.Checked = True Then
            Call getpatname()
            mccSelect.Enabled = True
            MultiColumnCombo1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Replaces this computer's saved answers with the current grid state: one row per course, with
    ''' each QN set to 1 when child row N is ticked.
    ''' </summary>
    Sub TmpSave()

        Dim Rows As DataRow
        Dim N1 As Integer
        ' Pushes any pending grid edit into Z_T2, so the tick last clicked is saved as well.
        Me.GridEX3.Update()
        Try
            cExecute = New connExecute
            cExecute.BeginTransaction()
            ' The delete and each insert run in separate transactions; a failed insert is rolled
            ' back and the loop moves on, so the saved set can be partial.
            cmdsqlStr = " delete   from TN_tmpReportF21 Where ComName = '" & System.Environment.MachineName & "'"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        Catch ex As Exception
            cExecute.RollbackTransaction()
        End Try
        ' Indexes 1 to 6 hold the answers; index 0 is never used.
        Dim c As Integer() = New Integer(6) {}
        For Each Rows In ds.Tables("plname").Rows
            Dim dataView As DataView = New DataView(ds.Tables("Z_T2"))
            For N1 = 1 To 6
                c(N1) = 0
                ' For example, if course A has rows N=1 and N=4 ticked, c(1) to c(6) become
                ' 1,0,0,1,0,0.
                dataView.RowFilter = "N=" & N1 & " and Patern_name ='" & Replace(Rows("Patern_name").ToString, "'", "''") & "'"
                If dataView.Count > 0 Then
                    If dataView(0)("Q1") = True Then
                        c(N1) = 1
                    End If
                End If
            Next

            Try
                cExecute = New connExecute
                cExecute.BeginTransaction()
                cmdsqlStr = "insert into TN_tmpReportF21(Patern_name,Q1,Q2,Q3,Q4,Q5,Q6,Num,ComName)" & _
                "values('" & Replace(Rows("Patern_name").ToString, "'", "''") & "'," & c(1) & "," & c(2) & "," & c(3) & "," & c(4) & _
                "," & c(5) & "," & c(6) & ",0,'" & System.Environment.MachineName & "')"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception
                cExecute.RollbackTransaction()
            End Try

        Next
    End Sub


    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub mccSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mccSelect.Click

    End Sub

    Private Sub MultiColumnCombo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.Click

    End Sub

    ''' <summary>
    ''' Reloads the courses for the new year, but only once Load has set chkload to 100.
    ''' </summary>
    Private Sub CalendarCombo1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalendarCombo1.ValueChanged
        If chkload = 100 Then
            Call getpatname()
        End If
    End Sub
End Class
