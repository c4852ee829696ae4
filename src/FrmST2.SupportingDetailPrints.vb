' Fills Crystal Reports formulas from the form's text boxes and date pickers and runs two training
' reports: one through cry2, and one through cry32 with its own ODBC connection and SQL query.
' When fdae is "th-TH", years are shifted to the Buddhist era by adding 543. After each report is
' started, SaveText writes TextBox4 and MultiColumnCombo1 to a temp text file under TmpFileTime.
' LoadText reads those two lines back in the same order, so both methods must keep that order.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports Microsoft.Office.Interop
Imports System.IO

Partial Public Class FrmST2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 0 after the Button9 report runs, stored as a string.
    ''' </summary>
    Public gochked As String
    ''' <summary>
    ''' Holds CalendarCombo2's year plus 543 while Button10 builds its th-TH formulas.
    ''' </summary>
    Dim sdf As Long
    ''' <summary>
    ''' Both report buttons compare this with "th-TH" to choose Buddhist-era years (Gregorian plus
    ''' 543) over Gregorian years.
    ''' </summary>
    Dim fdae As String

    ''' <summary>
    ''' Report control driven by Button10; declared WithEvents so its events can be handled on the
    ''' form.
    ''' </summary>
    Public WithEvents cry32 As AxCrystal.AxCrystalReport

    ''' <summary>
    ''' Sets the cry2 formulas, runs the report, then saves the two remembered fields.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        cry2.ReportFileName = Application.StartupPath & "\Report\reporttraining\stl2.rpt"
        ' j1 to j12 are inserted unquoted and without quote doubling, unlike NumA and NumB, so the
        ' report reads the typed text as an expression.
        cry2.Formulas(1) = "j1 = " & TextBox16.Text & "   "
        cry2.Formulas(2) = "j2 = " & TextBox17.Text & "   "
        cry2.Formulas(3) = "j3 = " & TextBox18.Text & "   "
        cry2.Formulas(4) = "j4 = " & TextBox19.Text & "   "
        cry2.Formulas(5) = "j5 = " & TextBox20.Text & "   "
        cry2.Formulas(6) = "j6 = " & TextBox21.Text & "   "
        cry2.Formulas(7) = "j7 = " & TextBox22.Text & "   "
        cry2.Formulas(8) = "j8 = " & TextBox23.Text & "   "
        cry2.Formulas(9) = "j9 = " & TextBox24.Text & "   "
        cry2.Formulas(10) = "j10 = " & TextBox25.Text & "   "
        cry2.Formulas(11) = "j11 = " & TextBox26.Text & "   "
        cry2.Formulas(12) = "j12 = " & TextBox27.Text & "   "
        ' The month name follows the current culture, so 5 March gives date3 = 'March' and date2 =
        ' '5'.
        cc1 = CalendarCombo2.Value.ToString("MMMM")
        cry2.Formulas(91) = "date3 = '" & cc1 & "'"
        cry2.Formulas(93) = "date2 = '" & CalendarCombo2.Value.Day & "'"
        ' Doubling single quotes keeps a name like O'Neil inside the literal as 'O''Neil'.
        cry2.Formulas(131) = "NumA =  '" & TextBox4.Text.Replace("'", "''") & "'   "
        cry2.Formulas(141) = "NumB =  '" & MultiColumnCombo1.Text.Replace("'", "''") & "'   "
        If fdae = "th-TH" Then
            ' For example, 2024 becomes 2567; yera4, chka and chkb all get this same year.
            Dim haha As Integer = ccmYear1.Value.Year
            haha = haha + 543
            Dim cs As Integer = CalendarCombo4.Value.Year
            cs = cs + 543
            cry2.Formulas(101) = "yera4 =  '" & haha & "'   "
            cry2.Formulas(13) = "chka = " & haha & "   "
            cry2.Formulas(14) = "chkb = " & haha & "   "
            cry2.Formulas(151) = "date6 =  '" & cs & "'   "
        Else
            cry2.Formulas(101) = "yera4 =  '" & ccmYear1.Value.Year & "'   "
            cry2.Formulas(13) = "chka = " & ccmYear1.Value.Year & "   "
            cry2.Formulas(14) = "chkb = " & ccmYear1.Value.Year & "   "
            cry2.Formulas(151) = "date6 =  '" & CalendarCombo4.Value.Year & "'   "
        End If
        cry2.Formulas(15) = "Numper = '" & CalEmp() & "'   "
        ' xck32 is 0 only when tt11 is exactly "0"; any other value gives 1.
        If tt11 = "0" Then
            cry2.Formulas(506) = "xck32 = 0  "
        Else
            cry2.Formulas(506) = "xck32 = 1   "
        End If

        cry2.Formulas(16) = "Numtran = '" & TextBox29.Text.Replace("'", "''") & "'   "
        ' CDec then Floor of half; "7" gives 3. Non-numeric text throws here, before Action, so
        ' the report does not run and nothing is saved.
        cry2.Formulas(17) = "Numtotal = '" & Math.Floor(CDec(TextBox29.Text) / 2) & "'   "
        ' Action = 1 runs the report with the formulas already set, so every formula must be
        ' assigned before this line.
        cry2.Action = 1
        gochked = 0
        ' Runs only if the report call above did not throw, so the fields are remembered only
        ' after a successful start.
        SaveText()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim _FrmView As New FrmReportView
        _FrmView._ReportFile = New ReportClass
        ' Connects through the ODBC DSN Trcyberhrm with the user and password held in TUID and
        ' TPW.
        cry32.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        ' tf1 is the upper year bound for the WHERE clause; a ccmYear1 year of 2023 selects
        ' patern_date years 2023 through 2024.
        tf1 = ccmYear1.Value.Year
        tf1 = tf1 + 1
        cry32.ReportFileName = Application.StartupPath & "\Report\reporttraining\st2-2.rpt"
        cry32.Formulas(12) = "outh =  '" & TextBox1.Text.Replace("'", "''") & "'   "
        cry32.Formulas(13) = "J2 =  '" & TextBox4.Text.Replace("'", "''") & "'   "
        cry32.Formulas(14) = "J3 =  '" & MultiColumnCombo1.Text.Replace("'", "''") & "'   "
        cry32.Formulas(91) = "date3 = '" & CalendarCombo2.Value.ToString("MMMM") & "'"
        cry32.Formulas(93) = "date2 = '" & CalendarCombo2.Value.Day & "'"
        ' yera4 comes from CalendarCombo2's year and d4. comes from ccmYear1, in the Buddhist era
        ' under th-TH.
        If fdae = "th-TH" Then
            sdf = CalendarCombo2.Value.Year
            sdf = sdf + 543
            cry32.Formulas(10) = "yera4 =  '" & sdf & "'   "
            cry32.Formulas(62) = "d4. =  '" & (ccmYear1.Value.Year + 543) & "'   "
        Else
            cry32.Formulas(10) = "yera4 =  '" & CalendarCombo2.Value.Year & "'   "
            cry32.Formulas(62) = "d4. =  '" & ccmYear1.Value.Year & "'   "
        End If
        ' g1 is passed unquoted, so the report receives it as a number.
        cry32.Formulas(72) = "g1 =  " & Math.Floor(CDec(TextBox29.Text)) & "   "
        ' ttt3 is read only after newtt22 runs.
        newtt22()
        cry32.Formulas(74) = "h13 =  " & ttt3 & "   "
        Dim t22 As Integer = pst22 / 2
        ' The string is divided as a Double before flooring; "15" gives 7.5, then 7.
        cry32.Formulas(75) = "h5 =  " & Math.Floor(CDec(TextBox29.Text / 2)) & "   "
        cry32.Formulas(50) = "ten1 = '" & TextBox5.Text.Replace("'", "''") & "'   "
        cry32.Formulas(51) = "ten2 = '" & TextBox2.Text.Replace("'", "''") & "'   "
        cry32.Formulas(52) = "ten3 = '" & TextBox3.Text.Replace("'", "''") & "'   "
        cry32.Formulas(53) = "ten4 = '" & TextBox7.Text.Replace("'", "''") & "'   "
        cry32.Formulas(54) = "ten5 = '" & TextBox8.Text.Replace("'", "''") & "'   "
        cry32.Formulas(55) = "ten6 = '" & TextBox10.Text.Replace("'", "''") & "'   "
        cry32.Formulas(56) = "ten7 = '" & TextBox11.Text.Replace("'", "''") & "'   "
        cry32.Formulas(57) = "ten8 = '" & TextBox12.Text.Replace("'", "''") & "'   "
        cry32.Formulas(58) = "ten9 = '" & TextBox13.Text.Replace("'", "''") & "'   "
        cry32.Formulas(59) = "ten10 = '" & TextBox14.Text.Replace("'", "''") & "'   "
        ' Uses the ODBC { oj ... } outer-join escape to left-join PNT_Person to its lookup,
        ' training and course tables. It keeps rows whose noapp is not empty for the current
        ' CompanyID and sorts them by first name.
        sql = "FROM    { oj (((((((((((((((PNT_Person PNT_Person LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 ON " & _
        "       PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID)     LEFT OUTER JOIN PNM_Cmb2 PNM_Cmb2 ON " & _
        "       PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID)     LEFT OUTER JOIN PNM_Cmb3 PNM_Cmb3 ON " & _
        "       PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID)     LEFT OUTER JOIN PNM_Cmb4 PNM_Cmb4 ON " & _
        "       PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID)     LEFT OUTER JOIN PNM_Cmb5 PNM_Cmb5 ON " & _
        "       PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID)     LEFT OUTER JOIN PNM_Cmb6 PNM_Cmb6 ON " & _
        "       PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID)     LEFT OUTER JOIN TN_TrainPerson TN_TrainPerson ON " & _
        "       PNT_Person.PersonID = TN_TrainPerson.PersonID)     LEFT OUTER JOIN PNM_Initial PNM_Initial ON " & _
        "       PNT_Person.InitialID = PNM_Initial.InitialID)     LEFT OUTER JOIN PNM_Position PNM_Position ON " & _
        "       PNT_Person.PositionID = PNM_Position.PositionID)     LEFT OUTER JOIN TN_Patern__Course TN_Patern__Course ON " & _
        "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     LEFT OUTER JOIN TN_Course TN_Course ON " & _
        "       TN_Patern__Course.Course_ID = TN_Course.Course_ID)     LEFT OUTER JOIN TN_Tmppass TN_Tmppass ON " & _
        "       TN_Patern__Course.Tmp_PersonID = TN_Tmppass.Tmp_PersonID)     LEFT OUTER JOIN TN_InstitueTrain TN_InstitueTrain ON " & _
        "       TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID)     LEFT OUTER JOIN TN_Type_Course TN_Type_Course ON " & _
        "       TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID)     LEFT OUTER JOIN TN_Type_Patern TN_Type_Patern ON " & _
        "       TN_Patern__Course.TN_Type_PaternID = TN_Type_Patern.TN_Type_PaternID)    LEFT OUTER JOIN TN_GroupCourse TN_GroupCourse ON " & _
        "       TN_Course.Group_ID = TN_GroupCourse.Group_ID} " & _
        "WHERE datepart(year , patern_date) >= '" & ccmYear1.Value.Year & "' " & _
        "and  datepart(year , patern_date) <= '" & tf1 & "' " & _
        "and    TN_TrainPerson.noapp <> '' " & _
        "  and TN_Patern__Course.companyid  = " & CompanyID & "  " & _
        "ORDER BY    PNT_Person.fnamet ASC"
        ' Replaces the report's stored query before Action runs it.
        cry32.SQLQuery = sql
        cry32.Action = 1
        SaveText()
    End Sub

    ''' <summary>
    ''' Restores TextBox4 and MultiColumnCombo1 from the file SaveText writes. Any error, such as a
    ''' missing file, is swallowed and leaves both fields unchanged.
    ''' </summary>
    Sub LoadText()
        Dim File As FileStream
        Dim SR As StreamReader
        Try
            File = New FileStream(Application.StartupPath & "\TmpFileTime\สท2.txt", FileMode.Open, FileAccess.ReadWrite)
            SR = New StreamReader(File)
            TextBox4.Text = SR.ReadLine
            MultiColumnCombo1.Text = SR.ReadLine
            SR.Close()
            File.Close()
        Catch ex As Exception
        End Try
    End Sub

    Sub SaveText()
        Dim File As FileStream
        Dim SW As StreamWriter
        Try
            ' MkDir throws when the folder already exists; the exception is swallowed so later
            ' saves continue.
            MkDir(Application.StartupPath & "\TmpFileTime")
        Catch ex As Exception
        End Try
        ' FileMode.Create truncates any old file, so it holds only the latest two lines.
        File = New FileStream(Application.StartupPath & "\TmpFileTime\สท2.txt", FileMode.Create, FileAccess.ReadWrite, FileShare.Read)
        SW = New StreamWriter(File)
        SW.WriteLine(TextBox4.Text) '1
        SW.WriteLine(MultiColumnCombo1.Text) '2
        SW.Close()
        File.Close()
    End Sub

End Class
