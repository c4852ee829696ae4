' A Windows form that collects report inputs and prints a Crystal report. On load it binds the
' position combo, sets every date picker to today, fills text boxes from Tn_ftfy1text and the
' company name, and builds the report-type list. It also tries to create the TN_sTsave table,
' ignoring any failure. The fields ds, dsw and ds_find each hold cached tables, and each loader
' clears its table before refilling it. Button1 runs counttotal1 and then keydata, which checks
' the required inputs in a fixed order before it sets the report formulas and runs the report.
Partial Public Class FrmST2
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Late-bound, so its sqlStr, cmdConnection and ExecuteNonQuery members are resolved only at
    ''' run time.
    ''' </summary>
    Dim cExecute
    Private GetMasterData As GetMasterData
    Dim ds As DataSet
    Dim ds_find As DataSet
    Dim dsw As DataSet
    Dim da As Mydata
    Dim daw As Mydata
    Dim t1 As Integer
    Dim t2 As Integer
    ''' <summary>
    ''' Shared by ftfy1text and getcomname, and each one overwrites it just before querying.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Output of chkmounth, which writes the month name for cc1 here.
    ''' </summary>
    Dim dj As String
    Dim cc1 As String
    Friend WithEvents CalendarCombo2 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Public WithEvents cry1 As AxCrystal.AxCrystalReport
    Friend WithEvents CalendarCombo3 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents MultiColumnCombo1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents ccmYear1 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents CalendarCombo4 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents mccHealthType As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Private Sub ftfy1text()
        ' Clearing first keeps repeated calls from adding duplicate rows. On the first call the
        ' table does not exist yet, so Clear throws and the empty Catch skips it.
        sql = "select * from Tn_ftfy1text"
        Try
            dsw.Tables("Tn_ftfy1text").Clear()
        Catch ex As Exception

        End Try
        Dim dt As DataRow
        Try
            daw.GetDataset(dsw, sql, "Tn_ftfy1text")
            ' Each row overwrites the same ten boxes, so the last row wins. With no rows the boxes
            ' keep their current text.
            For Each dt In dsw.Tables("Tn_ftfy1text").Rows
                ' Concatenating with "" turns a DBNull column into an empty string instead of
                ' throwing.
                TextBox5.Text = "" & dt("t1") & ""
                TextBox2.Text = "" & dt("t2") & ""
                TextBox3.Text = "" & dt("t3") & ""
                TextBox7.Text = "" & dt("t4") & ""
                TextBox8.Text = "" & dt("t5") & ""
                TextBox10.Text = "" & dt("t6") & ""
                TextBox11.Text = "" & dt("t7") & ""
                TextBox12.Text = "" & dt("t8") & ""
                TextBox13.Text = "" & dt("t9") & ""
                TextBox14.Text = "" & dt("t10") & ""
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
    Private Sub locktool()

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Maps cc1 from "1" to "12" onto a month name in dj, English when LangRe is "E" and the other
    ''' language otherwise. Any other cc1, such as "01" or "13", leaves dj at its previous value.
    ''' </summary>
    Private Sub chkmounth()

        If LangRe = "E" Then
            Select Case cc1
                Case "1"
                    dj = "January"
                Case "2"
                    dj = "February"
                Case "3"
                    dj = "March"
                Case "4"
                    dj = "April"
                Case "5"
                    dj = "May"
                Case "6"
                    dj = "June"
                Case "7"
                    dj = "July"
                Case "8"
                    dj = "August"
                Case "9"
                    dj = "September"
                Case "10"
                    dj = "October"
                Case "11"
                    dj = "November"
                Case "12"
                    dj = "December"
            End Select
        Else
            Select Case cc1
                Case "1"
                    dj = "มกราคม"
                Case "2"
                    dj = "กุมภาพันธ์"
                Case "3"
                    dj = "มีนาคม"
                Case "4"
                    dj = "เมษายน"
                Case "5"
                    dj = "พฤษภาคม"
                Case "6"
                    dj = "มิถุนายน"
                Case "7"
                    dj = "กรกฎาคม"
                Case "8"
                    dj = "สิงหาคม"
                Case "9"
                    dj = "กันยายน"
                Case "10"
                    dj = "ตุลาคม"
                Case "11"
                    dj = "พฤศจิกายน"
                Case "12"
                    dj = "ธันวาคม"
            End Select
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        counttotal1()
        keydata()
    End Sub
    Sub LoadSelect()
        ' The first item is also the default text set at the end of this method.
        Dim Items() As String = {"รายงานใหม่ปี2553", "รายงานเก่า"} 'ข้อมูล แถว
        'สร้าง Tables
        Dim dt As New DataTable
        dt.TableName = "Select"
        Dim Col1 As New DataColumn("ID", GetType(Integer))
        dt.Columns.Add(Col1)
        Dim Col2 As New DataColumn("ColName", GetType(String))
        dt.Columns.Add(Col2)
        ' With seed 1 and step 1, the two rows get IDs 1 and 2, so only ColName needs to be filled
        ' below.
        dt.Columns(0).AutoIncrement = True
        dt.Columns(0).AutoIncrementStep = 1
        dt.Columns(0).AutoIncrementSeed = 1
        ' Adding a second table named "Select" to ds_find throws, so this method must run only
        ' once per form.
        ds_find.Tables.Add(dt)

        For i As Integer = 0 To Items.Length - 1
            Dim dr As DataRow = ds_find.Tables("Select").NewRow
            dr(1) = Items(i)
            ds_find.Tables("Select").Rows.Add(dr)
        Next

        'เพิ่มลงตารางแอดดร็อป
        Me.mccHealthType.DataSource = ds_find.Tables("Select")
        Me.mccHealthType.Text = "รายงานใหม่ปี2553" 'กำหนดข้อความเริ่มต้น
    End Sub
    ''' <summary>
    ''' Checks the inputs in order TextBox9, TextBox6, TextBox5, TextBox1, TextBox4 and
    ''' MultiColumnCombo1. Only the first empty one gets the message and focus, and the report runs
    ''' only when all are filled.
    ''' </summary>
    Private Sub keydata()
        If TextBox9.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data")
            Else
                MsgBox("กรุณากำหนดข้อมูล")
            End If
            TextBox9.Focus()
        ElseIf TextBox6.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data")
            Else
                MsgBox("กรุณากำหนดข้อมูล")
            End If
            TextBox6.Focus()
        ElseIf TextBox5.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data")
            Else
                MsgBox("กรุณากำหนดข้อมูล")
            End If
            TextBox5.Focus()
        ElseIf TextBox1.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data")
            Else
                MsgBox("กรุณากำหนดข้อมูล")
            End If
            TextBox1.Focus()
        ElseIf TextBox4.Text = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data")
            Else
                MsgBox("กรุณากำหนดข้อมูล")
            End If
            TextBox4.Focus()
        ElseIf MultiColumnCombo1.Value = "" Then
            If LangRe = "E" Then
                MsgBox("Please assign data")
            Else
                MsgBox("กรุณากำหนดข้อมูล")
            End If
            MultiColumnCombo1.Focus()
        Else

            cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\Rptst2.rpt"
            Dim brand As String
            brand = "รายงานสถานที่ฝึกอบรม"
            MNA = " "
            ' Doubling single quotes keeps the Crystal string literal closed. For example, O'Neil
            ' becomes 'O''Neil'.
            cry1.Formulas(1) = "Content = '" & TextBox9.Text.Replace("'", "''") & "'   "
            ' MNA is set to a single space just above, so Numcome always gets a one-space string.
            cry1.Formulas(2) = "Numcome =  '" & MNA & "'   "
            ' Setting Action to 1 runs the report with the file and formulas assigned above.
            cry1.Action = 1


        End If

    End Sub
    Private Sub FrmST2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Position table must be filled into ds before the combo is bound to it on the next
        ' line.
        GetMasterData.GetPosition(ds, da)
        MultiColumnCombo1.DataSource = ds.Tables("Position")
        ccmYear1.Value = Now()
        CalendarCombo2.Value = Now()
        CalendarCombo3.Value = Now()
        CalendarCombo4.Value = Now()
        ftfy1text()
        yeraforthaidate()
        counttotal11()
        locktool()
        getcomname()
        LoadSelect()
        Try
            ' The columns are Yearst2 plus m1 to m12. The vbTab characters act only as whitespace
            ' in the SQL.
            cmdsqlStr = "CREATE TABLE [TN_sTsave](" & vbTab & "[Yearst2] [numeric](18, 0) NULL," & vbTab & "[m1] [numeric](18, 0) NULL," & vbTab & "[m2] [numeric](18, 0) NULL," & vbTab & "[m3] [numeric](18, 0) NULL," & vbTab & "[m4] [numeric](18, 0) NULL," & vbTab & "[m5] [numeric](18, 0) NULL," & vbTab & "[m6] [numeric](18, 0) NULL," & vbTab & "[m7] [numeric](18, 0) NULL," & vbTab & "[m8] [numeric](18, 0) NULL," & vbTab & "[m9] [numeric](18, 0) NULL," & vbTab & "[m10] [numeric](18, 0) NULL," & vbTab & "[m11] [numeric](18, 0) NULL," & vbTab & "[m12] [numeric](18, 0) NULL) ON [PRIMARY]"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection() 'ถ้าตรงนี้ไม่ต้องใช้ก็ใส่ apostrophe ไว้หน้าประโยคอย่า delete ทิ้ง เผื่อเวลาใช้จะๆได้แก้ง่าย
            ' If TN_sTsave already exists, the database rejects the CREATE and the empty Catch
            ' lets loading continue to LoadText.
            cExecute.ExecuteNonQuery() 'ถ้าตรงนี้ไม่ต้องใช้ก็ใส่ apostrophe ไว้หน้าประโยคอย่า delete ทิ้ง เผื่อเวลาใช้จะๆได้แก้ง่าย
        Catch ex As Exception

        End Try
        LoadText()

    End Sub
    Private Sub getcomname()
        sql = "select company_nameT from Com_company  where ID_Company = " & CompanyID & ""
        Try

            ' Same clear-before-refill pattern as ftfy1text, and it also throws harmlessly on the
            ' first call.
            ds.Tables("namet").Clear()
        Catch ex As Exception

        End Try
        Try
            da.GetDataset(ds, sql, "namet")

            ' This throws if no company matches CompanyID (no Rows(0)) or if the name is DBNull.
            ' In both cases the Catch skips the next line, and TextBox1 keeps its text and enabled
            ' state.
            TextBox1.Text = ds.Tables("namet").Rows(0)("company_nameT")
            TextBox1.Enabled = True
        Catch ex As Exception

        End Try

    End Sub


End Class
