' Prints a yearly training report through the Crystal Reports control cry1. On load, the form
' fills the position combo from master data, fills ten heading text boxes from table Tn_ftfy1text,
' and restores the last user and position from a small text file. The print button builds report
' formulas from those boxes and the two calendars, sets a SQL clause for the year in
' CalendarCombo4 and the current CompanyID, and runs the report. It then writes user and position
' back to the file, so the next load shows them again.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System.IO

Public Class Formst2_1r
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' da fills the Position table into ds and daw fills Tn_ftfy1text into dsw, both through
    ''' adoConn.
    ''' </summary>
    Dim da As Mydata = New Mydata(adoConn, "")
    Dim daw As Mydata = New Mydata(adoConn, "")
    Dim ds_Navigation As New DataSet
    Dim ds As New DataSet
    Dim dsw As New DataSet
    Dim tf1 As Integer
    Dim ttt3 As Integer
    Dim GetMasterData As New GetMasterData
    Dim dna As New DataTable

    ''' <summary>
    ''' Loads the heading texts. Clear sits in its own Try because dsw has no Tn_ftfy1text table on
    ''' the first call, so Clear throws. Every row overwrites the boxes, so the last row wins, and
    ''' an empty table leaves them as they were.
    ''' </summary>
    Private Sub ftfy1text()
        sql = "select * from Tn_ftfy1text"
        Try
            dsw.Tables("Tn_ftfy1text").Clear()
        Catch ex As Exception
        End Try
        Try
            daw.GetDataset(dsw, sql, "Tn_ftfy1text")
            Dim row As DataRow
            For Each row In dsw.Tables("Tn_ftfy1text").Rows
                ' Concatenating with "" turns a DBNull column into an empty string instead of
                ' failing the assignment.
                Textcom.Text = "" & row("tt1") & ""
                T1.Text = "" & row("t1") & ""
                T2.Text = "" & row("t2") & ""
                T3.Text = "" & row("t3") & ""
                T4.Text = "" & row("t4") & ""
                T5.Text = "" & row("t5") & ""
                T6.Text = "" & row("t6") & ""
                T7.Text = "" & row("t7") & ""
                T8.Text = "" & row("t8") & ""
                T9.Text = "" & row("t9") & ""
                T10.Text = "" & row("t10") & ""
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The combo's DataSource is set before LoadText, so the saved position text is applied after
    ''' the list exists. Both calendars start at today.
    ''' </summary>
    Private Sub Formst2_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CalendarCombo4.Value = Now
        CalendarCombo5.Value = Now
        GetMasterData.GetPosition(ds, da)
        MultiColumnCombo1.DataSource = ds.Tables("Position")
        Call ftfy1text()
        LoadText()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim REPORT As New FrmReportView
        REPORT._ReportFile = New ReportClass
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW & ""
        tf1 = CalendarCombo4.Value.Year

        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\st2-1.rpt"
        ' Single quotes in user text are doubled so they don't end the quoted formula literal,
        ' e.g. O'Neil becomes 'O''Neil'.
        cry1.Formulas(12) = "outh =  '" & Textcom.Text.Replace("'", "''") & "'   "
        cry1.Formulas(13) = "J2 =  '" & Textuser.Text.Replace("'", "''") & "'   "
        cry1.Formulas(14) = "J3 =  '" & MultiColumnCombo1.Text.Replace("'", "''") & "'   "
        ' date3 takes the month name in the current culture and date2 the day number, both from
        ' CalendarCombo5.
        cry1.Formulas(91) = "date3 = '" & CalendarCombo5.Value.ToString("MMMM") & "'"
        cry1.Formulas(93) = "date2 = '" & CalendarCombo5.Value.Day & "'"

        Dim name As String = System.Globalization.CultureInfo.CurrentCulture.Name
        ' Under Thai culture the Gregorian Year is moved to the Buddhist Era by adding 543, e.g.
        ' 2024 prints as 2567. yera4 uses CalendarCombo5, while d4. and g1 use the report year
        ' from CalendarCombo4.
        If name = "th-TH" Then
            Dim yearold As Long = CalendarCombo5.Value.Year
            Dim yearold1 As Long = CalendarCombo4.Value.Year
            yearold1 = yearold1 + 543
            yearold = yearold + 543
            cry1.Formulas(10) = "yera4 =  '" & yearold & "'   "
            cry1.Formulas(62) = "d4. =  '" & yearold1 & "'   "
            cry1.Formulas(72) = "g1 =  '" & yearold1 & "'   "
        Else
            cry1.Formulas(10) = "yera4 =  '" & CalendarCombo5.Value.Year & "'   "
            cry1.Formulas(62) = "d4. =  '" & CalendarCombo4.Value.Year & "'   "
            cry1.Formulas(72) = "g1 =  '" & CalendarCombo4.Value.Year & "'   "
        End If

        cry1.Formulas(50) = "ten1 =  '" & T1.Text.Replace("'", "''") & "'   "
        cry1.Formulas(51) = "ten2 =  '" & T2.Text.Replace("'", "''") & "'   "
        cry1.Formulas(52) = "ten3 =  '" & T3.Text.Replace("'", "''") & "'   "
        cry1.Formulas(53) = "ten4 =  '" & T4.Text.Replace("'", "''") & "'   "
        cry1.Formulas(54) = "ten5 =  '" & T5.Text.Replace("'", "''") & "'   "
        cry1.Formulas(55) = "ten6 =  '" & T6.Text.Replace("'", "''") & "'   "
        cry1.Formulas(56) = "ten7 =  '" & T7.Text.Replace("'", "''") & "'   "
        cry1.Formulas(57) = "ten8 =  '" & T8.Text.Replace("'", "''") & "'   "
        cry1.Formulas(58) = "ten9 =  '" & T9.Text.Replace("'", "''") & "'   "
        cry1.Formulas(59) = "ten10 =  '" & T10.Text.Replace("'", "''") & "'   "
        ' The ODBC {oj} escape wraps a chain of left outer joins from PNT_Person out to training
        ' courses and lookup tables. Because the WHERE clause tests TN_TrainPerson.noapp and
        ' TN_Patern__Course.companyid, persons with no matching training row are dropped. The rows
        ' kept have a patern_date in the chosen year, a non-empty noapp and the current company,
        ' sorted by noapp.
        sql = "FROM    { oj (((((((((((((((PNT_Person PNT_Person LEFT OUTER JOIN PNM_Cmb1 PNM_Cmb1 " & _
                           "ON        PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID)     LEFT OUTER JOIN PNM_Cmb2 " & _
                           "PNM_Cmb2 ON        PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID)     LEFT OUTER " & _
                           "JOIN PNM_Cmb3 PNM_Cmb3 ON        PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID)     LEFT OUTER JOIN " & _
                           "PNM_Cmb4 PNM_Cmb4 ON        PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID)     LEFT OUTER JOIN " & _
                           "PNM_Cmb5 PNM_Cmb5 ON        PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID)     LEFT OUTER JOIN " & _
                           "PNM_Cmb6 PNM_Cmb6 ON        PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID)     LEFT OUTER JOIN " & _
                           "TN_TrainPerson TN_TrainPerson ON        PNT_Person.PersonID = TN_TrainPerson.PersonID)     LEFT " & _
                           "OUTER JOIN PNM_Initial PNM_Initial ON        PNT_Person.InitialID = PNM_Initial.InitialID)     LEFT OUTER " & _
                           "JOIN PNM_Position PNM_Position ON        PNT_Person.PositionID = PNM_Position.PositionID)     LEFT OUTER JOIN " & _
                           "TN_Patern__Course TN_Patern__Course ON        TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)     " & _
                           "LEFT OUTER JOIN TN_Course TN_Course ON        TN_Patern__Course.Course_ID = TN_Course.Course_ID)     LEFT OUTER JOIN " & _
                           "TN_Tmppass TN_Tmppass ON        TN_Patern__Course.Tmp_PersonID = TN_Tmppass.Tmp_PersonID)     LEFT OUTER JOIN " & _
                           "TN_InstitueTrain TN_InstitueTrain ON        TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID)     " & _
                           "LEFT OUTER JOIN TN_Type_Course TN_Type_Course ON        TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID)     " & _
                           "LEFT OUTER JOIN TN_Type_Patern TN_Type_Patern ON        TN_Patern__Course.TN_Type_PaternID = TN_Type_Patern.TN_Type_PaternID)    " & _
                           "LEFT OUTER JOIN TN_GroupCourse TN_GroupCourse ON        TN_Course.Group_ID = TN_GroupCourse.Group_ID} WHERE " & _
                           "datepart(year , patern_date)  = '" & CalendarCombo4.Value.Year & "'   " & _
                           "and    TN_TrainPerson.noapp <> '' and TN_Patern__Course.companyid = " & CompanyID & _
                           " ORDER BY    TN_TrainPerson.noapp ASC"
        cry1.SQLQuery = sql
        cry1.Action = 1
        ' Saving comes after the report runs, so the values used for this print are the ones
        ' restored next time.
        SaveText()
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads line one into Textuser and line two into the position combo. A missing file is
    ''' swallowed and both fields stay as they were. If the file has only one line, ReadLine returns
    ''' Nothing for the second and the combo text becomes empty.
    ''' </summary>
    Sub LoadText()
        Try
            Dim fs As New FileStream(Application.StartupPath & "\TmpFileTime\สท2-1.txt", FileMode.Open, FileAccess.ReadWrite)
            Dim tr As New StreamReader(fs)
            Textuser.Text = tr.ReadLine
            MultiColumnCombo1.Text = tr.ReadLine
            tr.Close()
            fs.Close()
        Catch ex As Exception
        End Try
    End Sub
    '########################### >> SaveText << ########################################
    Sub SaveText()
        ' MkDir throws when the folder already exists, so the error is swallowed.
        Try : MkDir(Application.StartupPath & "\TmpFileTime") : Catch ex As Exception : End Try
        '---------- เขียนไฟล์ ------------
        Dim fs As New FileStream(Application.StartupPath & "\TmpFileTime\สท2-1.txt", FileMode.Create, FileAccess.ReadWrite, FileShare.Read)
        Dim tr As New StreamWriter(fs)
        tr.WriteLine(Textuser.Text)
        tr.WriteLine(MultiColumnCombo1.Text)
        tr.Close()
        fs.Close()
    End Sub
End Class
