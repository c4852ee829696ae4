' Looks up one employee by the code typed in TextBox1 and prints a training report for them
' through the cry1 report control. Button1 runs getdata, which fills the "gg" table in the
' form-level DataSet through the Mydata object. If no row matches, it warns and puts focus back on
' the code box. Otherwise it copies the employee's names, position and dates into report formulas
' and builds the report's course selection from the six combo names. LangRe picks English or Thai
' fields and messages, both here and when the form loads.
Imports System.Data.OleDb
Public Class Frmpersoncode
    ''' <summary>
    ''' ds is kept across clicks, so each lookup must empty "gg" before refilling it.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New Mydata(adoConn, "")
    Private Sub getdata()
        ' An empty code does nothing and shows no message.
        If TextBox1.Text = "" Then Exit Sub
        ' Single quotes are doubled so the code stays inside its SQL literal, e.g. O'Neil becomes
        ' 'O''Neil'. Because every join is an inner join, a person missing any of the six combo
        ' links or a position returns no row and gets the not-found message.
        sql = "    SELECT    PNM_Cmb1.Cmb1NameE,  PNM_Cmb1.Cmb1NameT, PNM_Cmb2.Cmb2NameT,PNM_Cmb2.Cmb2NameE, PNM_Cmb3.Cmb3NameT, PNM_Cmb4.Cmb4NameT,     PNM_Cmb3.Cmb3NameE, PNM_Cmb4.Cmb4NameE,           PNM_Cmb5.Cmb5NameE, PNM_Cmb6.Cmb6NameE,         PNM_Cmb5.Cmb5NameT, PNM_Cmb6.Cmb6NameT, PNT_Person.PassDate, PNT_Person.PersonCode, PNT_Person.FnameT,         PNT_Person.LnameT,  PNT_Person.FnameE,         PNT_Person.LnameE,PNT_Person.PersonID, PNT_Person.StartDate, PNM_Position.PositionNameT ,PNM_Position.PositionNameE FROM         PNT_Person INNER JOIN                      PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID INNER JOIN                      PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID INNER JOIN                      PNM_Cmb3 ON PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID INNER JOIN                      PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID INNER JOIN                      PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID INNER JOIN                      PNM_Cmb6 ON PNT_Person.cmb6ID = PNM_Cmb6.cmb6ID INNER JOIN                      PNM_Position ON PNT_Person.PositionID = PNM_Position.PositionID where pnt_person.personcode = '" & Replace(TextBox1.Text, "'", "''") & "'"
        Try
            ' On the first lookup "gg" does not exist yet, so Tables returns Nothing and Clear
            ' throws; the empty Catch lets the fill go ahead.
            ds.Tables("gg").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "gg")

        If ds.Tables("gg").Rows.Count = 0 Then

            If LangRe = "E" Then
                MsgBox("No have this emp.code!!!")
            Else
                MsgBox("ไม่มีรหัสพนักงานคนนี้!!!")
            End If

            TextBox1.Focus()
            Exit Sub
        End If

        ' Every pass overwrites the same formulas and sql, so if several rows match, only the last
        ' row's values reach the report.
        For Each rr As DataRow In ds.Tables("gg").Rows
            Dim rx As New FrmReportView
            rx._ReportFile = New ReportClass()
            Me.cry1.Connect = "dsn=Trcyberhrm ;uid=" + TUID + ";pwd=" + TPW
            Me.cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rpttrainroadmapper.rpt"

            If LangRe = "E" Then
                ' Formula slots are fixed by index; the Thai branch sets the same slots except 0.
                Me.cry1.Formulas(16) = "Langtr = 'E'   "
                Me.cry1.Formulas(0) = "TXT_ReportName = 'Report individual'   "
                Me.cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company & "", "'", "''") & "'   "
                Me.cry1.Formulas(2) = "fname =  '" & Replace(rr!FnameE & "", "'", "''") & "'   "
                Me.cry1.Formulas(3) = "lname =  '" & Replace(rr!lnameE & "", "'", "''") & "'   "
                Me.cry1.Formulas(4) = "p1 =  '" & Replace(rr!PositionNameE & "", "'", "''") & "'   "
                Me.cry1.Formulas(6) = "dayin =  '" & rr!StartDate & "'   "
                Me.cry1.Formulas(7) = "daypro =  '" & rr!passDate & "'   "
                Me.cry1.Formulas(8) = "code =  '" & rr!PersonCode & "'   "
            Else
                Me.cry1.Formulas(16) = "Langtr = 'T'   "

                Me.cry1.Formulas(1) = "TXT_Company =  '" & Replace(Company & "", "'", "''") & "'   "
                Me.cry1.Formulas(2) = "fname =  '" & Replace(rr!FnameT & "", "'", "''") & "'   "
                Me.cry1.Formulas(3) = "lname =  '" & Replace(rr!lnameT & "", "'", "''") & "'   "
                Me.cry1.Formulas(4) = "p1 =  '" & Replace(rr!PositionNameT & "", "'", "''") & "'   "
                Me.cry1.Formulas(6) = "dayin =  '" & rr!StartDate & "'   "
                Me.cry1.Formulas(7) = "daypro =  '" & rr!passDate & "'   "
                Me.cry1.Formulas(8) = "code =  '" & rr!PersonCode & "'   "
            End If
            ' sql is reused here for the report's own FROM/WHERE clause. Each cm number from 1 to
            ' 6 is matched with the Thai name of the same-numbered combo, e.g. cm = 3 pairs with
            ' Cmb3NameT. The names are quote-doubled like the employee code.
            sql = " FROM    { oj (((DataSet33 DataSet33 INNER JOIN TN_6Combo_couse TN_6Combo_couse ON        DataSet33.ID = TN_6Combo_couse.Cm_ID)     INNER JOIN TN_Course TN_Course ON        TN_6Combo_couse.Course_id = TN_Course.Course_ID)     INNER JOIN TN_GroupCourse TN_GroupCourse ON        TN_Course.Group_ID = TN_GroupCourse.Group_ID)     INNER JOIN TN_Patern__Course TN_Patern__Course ON        TN_Course.Course_ID = TN_Patern__Course.Course_ID} where (TN_6Combo_couse.cm = 1 and DataSet33.name = '" & Replace(rr!Cmb1NameT & "", "'", "''") & "') or (TN_6Combo_couse.cm = 2 and DataSet33.name = '" & Replace(rr!Cmb2NameT & "", "'", "''") & "') or (TN_6Combo_couse.cm = 3 and DataSet33.name = '" & Replace(rr!Cmb3NameT & "", "'", "''") & "') or (TN_6Combo_couse.cm = 4 and DataSet33.name = '" & Replace(rr!Cmb4NameT & "", "'", "''") & "') or (TN_6Combo_couse.cm = 5 and DataSet33.name = '" & Replace(rr!Cmb5NameT & "", "'", "''") & "') or (TN_6Combo_couse.cm = 6 and DataSet33.name = '" & Replace(rr!Cmb6NameT & "", "'", "''") & "')"

        Next

        ' This line is only reached when at least one row was found, so sql holds the clause built
        ' in the loop rather than the employee query.
        cry1.SQLQuery = sql
        cry1.Action = 1
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        getdata()

    End Sub

    Private Sub Frmpersoncode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If LangRe = "E" Then
            ' Holds the form and GroupBox1 as the set passed to SetCtrl; Thai mode skips this and
            ' keeps the designer settings.
            Dim arr(1) As Object
            arr(0) = Me
            arr(1) = GroupBox1

            SetCtrl(arr)
        End If
    End Sub
End Class
