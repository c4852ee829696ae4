Imports System.Globalization
Imports System.IO
Imports System.Data.OleDb
Imports System.Text

Partial Public Class frmImportCheckup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the import button: picks a file, loads it into a DataSet by its extension (.xlsx,
    ''' .xls, or any other as comma-separated text), reshapes values for some import types, shows
    ''' the rows in GridEX1, and leaves the data in the form-level result and name fields.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Removes the columns left from an earlier import so RetrieveStructure below can rebuild
        ' them from the new table.
        GridEX1.ClearStructure()
        Try
            ' Also clears the grid's first drop-down layout, which the comma-separated branch
            ' later assigns to every column; a failure here is ignored so the import can go on.
            CType(GridEX1.DropDowns(0), Janus.Windows.GridEX.GridEX).ClearStructure()
        Catch ex As Exception

        End Try
        Try
            ' Each click starts from a new DataSet, so no table from a previous file stays in ds.
            ds = New DataSet
            ds.Tables("Export").Clear()
        Catch ex As Exception

        End Try

        ' With an empty filter the dialog offers every file, so only the extension check further
        ' down decides how the file is read.
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = ""
        OpenFileDialog1.DefaultExt = ""
        ' Cancel leaves before any stream is opened, so nothing needs closing on this path.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        ' The file is opened for reading before the extension is known; only the comma-separated
        ' branch reads from it, but the Finally block closes it on every path, including the early
        ' exits.
        Dim FS As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
        ' Encoding.Default is the system's ANSI code page, so non-ASCII text in a comma-separated
        ' file is decoded with the machine's regional setting.
        Dim sr As New StreamReader(FS, Encoding.Default)
        Try
        ' Filled only by the comma-separated branch, where it becomes the "Export" table.
        Dim table As New DataTable
        ' Asks the user to confirm importing the data into the system; No leaves through the
        ' Finally block, so the reader is still closed.
        If MessageBox.Show("คุณต้องการนำข้อมูลเข้าระบบใช่หรือไม่ !!!", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim path As String = OpenFileDialog1.FileName
        ' Takes the last four characters of the full path, e.g. "book.xlsx" gives "xlsx" and
        ' "book.xls" gives ".xls". The match is case-sensitive, so "BOOK.XLSX" gives "XLSX" and
        ' falls through to the comma-separated branch.
        Dim Extension As String = path.Substring(path.Length - 4, 4)

        Dim strConn As String = ""


        ' Holds the single worksheet table for both Excel branches; it is stored into result once
        ' the grid is bound.
        Dim dsImport As New DataSet
        Select Case Extension
            Case "xlsx"
                ' ACE 12.0 reads the newer workbook format; HDR=YES makes the sheet's first row
                ' the column names instead of a data row.
                strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source={0};Extended Properties='Excel 12.0;HDR=YES'"
                strConn = String.Format(strConn, OpenFileDialog1.FileName)
                ' Only a sheet named exactly Sheet1 is read; a workbook without it makes Fill
                ' throw and ends in the message below.
                Dim adp As New OleDbDataAdapter("select * from [Sheet1$]", strConn)
                Dim dt As New DataTable
                Try
                    adp.Fill(dt)
                    dsImport.Tables.Add(dt)
                Catch ex As Exception
                    ' Shows the provider's error text and returns; the Finally block still closes
                    ' the reader.
                    MsgBox("Error open excel : " & ex.Message, MsgBoxStyle.Exclamation)
                    Return
                End Try

                ' Unlike the .xls branch, cells are bound as read, with no date conversion or code
                ' padding.
                GridEX1.DataSource = dsImport.Tables(0)

                ' Builds grid columns from the bound table; RootTable.Columns must exist before
                ' the caption loops below can index them.
                GridEX1.RetrieveStructure()
                result = dsImport
                name = Extension

                ' The chosen import type picks the caption set. Any other text leaves the sheet's
                ' own header names as captions.
                Select Case mccHealthType.Text
                    Case "หมวด"
                        ' Walks the table's real column count and sets only the indexes listed, so
                        ' extra sheet columns keep their header names and missing ones are
                        ' skipped. For example, a sheet with three columns gets captions on 0 and
                        ' 1, and column 2 keeps its header.
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Group_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Group_Name"
                            End Select
                        Next
                    Case "หัวข้อ"
                        ' Captions are set by position, not by header name, so the sheet's columns
                        ' must be in this order for the labels to match their contents.
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Name"
                                Case 2
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Group_Code"
                                Case 3
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Detail"
                                Case 4
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Company_Code"
                            End Select
                        Next
                    Case "หลักสูตร"
                        ' Course layout: up to 27 positions are relabelled; the .xls branch knows
                        ' two more, at indexes 27 and 28.
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Code"
                                Case 2
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Group_Code"
                                Case 3
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_N"
                                Case 4
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Date"
                                Case 5
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Time"
                                Case 6
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_End"
                                Case 7
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_EndTime"
                                Case 8
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Hour"
                                Case 9
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Datealarm"
                                Case 10
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Type_CourseNameT"
                                Case 11
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "InstitueTrainNameT"
                                Case 12
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Organize_NameT"

                                Case 13
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "TN_Type_PaternName"
                                Case 14
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Point"
                                Case 15
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Budget"
                                Case 16
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "daywrite"
                                Case 17
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Ftfy1"
                                Case 18
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Ftfy2"
                                Case 19
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_name"
                                Case 20
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Stastusposi"
                                Case 21
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "showweb"
                                Case 22
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "mixsee"
                                Case 23
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Detail"
                                Case 24
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Company_Code"
                                Case 25
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Trainstatus"
                                Case 26
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "b17"
                            End Select
                        Next
                    Case "หลักสูตร"
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "PersonCode"
                                Case 2
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Tmp_status"
                                Case 3
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Chkweb"
                                Case 4
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Hweb"
                                Case 5
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "PersonTrain_Grade"
                                Case 6
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Tmp_PassName"
                                Case 7
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Reason"
                            End Select
                        Next
                    ' Employee-and-course layout: eight positional captions, from the course code
                    ' to the reason.
                    Case "พนักงานและหลักสูตร"
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "PersonCode"
                                Case 2
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Tmp_status"
                                Case 3
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Chkweb"
                                Case 4
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Hweb"
                                Case 5
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "PersonTrain_Grade"
                                Case 6
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Tmp_PassName"
                                Case 7
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Reason"
                            End Select
                        Next
                    ' Lecturer-and-course layout: nine positional captions, from the course code
                    ' to the skill column.
                    Case "วิทยากรและหลักสูตร"
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Code"
                                Case 2
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_NameT"
                                Case 3
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Comeout"
                                Case 4
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Tel"
                                Case 5
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Education"
                                Case 6
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Fax"
                                Case 7
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Position"
                                Case 8
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Skill"
                            End Select
                        Next

                End Select
            Case ".xls"
                ' Jet 4.0 with Excel 8.0 reads the older workbook format; the query and header
                ' handling match the .xlsx branch.
                strConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties='Excel 8.0;HDR=YES'"
                strConn = String.Format(strConn, OpenFileDialog1.FileName)
                Dim adp As New OleDbDataAdapter("select * from [Sheet1$]", strConn)
                Dim dt As New DataTable
                Try
                    adp.Fill(dt)
                    dsImport.Tables.Add(dt)
                Catch ex As Exception
                    MsgBox("Error open excel : " & ex.Message, MsgBoxStyle.Exclamation)
                    Return
                End Try

                ' The Thai culture is used only for the "d MMMyy" parses below, so month
                ' abbreviations and year are read by th-TH rules.
                Dim Tdate As New System.Globalization.CultureInfo("th-TH")
                Select Case mccHealthType.Text
                    Case "หลักสูตร"
                        ' TextBox3 chooses between two conversion rule sets for the course import.
                        ' "TCP" keeps start and end dates as day/month/year text; any other value
                        ' rewrites them as year-month-day.
                        If TextBox3.Text = "TCP" Then

                            ' Rows are changed in place before the table is bound, so the grid and
                            ' result hold the converted strings. r1 is declared As Object, so
                            ' r1(n) reaches the DataRow indexer through late binding.
                            For Each r1 As Object In dsImport.Tables(0).Rows
                                ' A numeric cell is an Excel date serial, turned into a date by
                                ' FromOADate. A year above 2500 is taken as a Buddhist-era year
                                ' and moved back 543 years, e.g. 15/03/2566 becomes 15/03/2023.
                                If IsNumeric(r1(4)) Then
                                    Dim fromDate As Date = Date.FromOADate(r1(4))
                                    If fromDate.Year > 2500 Then
                                        fromDate = fromDate.AddYears(-543)
                                    End If
                                    ' The output pattern is formatted with the current culture, so
                                    ' the separator and the calendar follow the machine's regional
                                    ' settings.
                                    r1(4) = fromDate.ToString("dd/MM/yyyy")
                                Else
                                    ' Text cells must match "d MMMyy" exactly; when they don't,
                                    ' the exception is swallowed and the cell keeps its original
                                    ' text, so one table can hold mixed formats.
                                    Try
                                        Dim fromDate As Date = Date.ParseExact(Trim(r1(4) & ""), "d MMMyy", Tdate)
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(4) = fromDate.ToString("dd/MM/yyyy")
                                    Catch ex1 As Exception
                                    End Try
                                End If
                                ' Column 6 follows the same rules as column 4: serial or "d MMMyy"
                                ' text, then day/month/year.
                                If IsNumeric(r1(6)) Then
                                    Dim fromDate As Date = Date.FromOADate(r1(6))
                                    If fromDate.Year > 2500 Then
                                        fromDate = fromDate.AddYears(-543)
                                    End If
                                    r1(6) = fromDate.ToString("dd/MM/yyyy")
                                Else
                                    Try
                                        Dim fromDate As Date = Date.ParseExact(Trim(r1(6) & ""), "d MMMyy", Tdate)
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(6) = fromDate.ToString("dd/MM/yyyy")
                                    Catch ex0 As Exception
                                    End Try
                                End If
                                ' Column 5 becomes "yyyy-MM-dd HH:mm", and its text form is parsed
                                ' with the pattern typed in TextBox2, using the current culture.
                                ' An empty or mismatched pattern leaves the cell unchanged.
                                If IsNumeric(r1(5)) Then
                                    Dim fromDate As Date = Date.FromOADate(r1(5))
                                    If fromDate.Year > 2500 Then
                                        fromDate = fromDate.AddYears(-543)
                                    End If
                                    r1(5) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                Else
                                    Try
                                        Dim fromDate As Date = Date.ParseExact(Trim(r1(5) & ""), "" & TextBox2.Text & "", Nothing)
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(5) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                    Catch ex2 As Exception
                                    End Try
                                End If

                                ' Column 7 writes a date-time for serial cells but only
                                ' day/month/year for text cells parsed with "d MMMyy", so the two
                                ' inputs give different output shapes.
                                If IsNumeric(r1(7)) Then
                                    Dim fromDate As Date = Date.FromOADate(r1(7))
                                    If fromDate.Year > 2500 Then
                                        fromDate = fromDate.AddYears(-543)
                                    End If
                                    r1(7) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                Else
                                    Try
                                        Dim fromDate As Date = Date.ParseExact(Trim(r1(7) & ""), "d MMMyy", Tdate)
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(7) = fromDate.ToString("dd/MM/yyyy")
                                    Catch ex3 As Exception
                                    End Try
                                End If
                                ' When CheckBox1 is checked, columns 9 and 16 are left as read;
                                ' otherwise both get the same serial or "d MMMyy" conversion used
                                ' above.
                                If CheckBox1.Checked = True Then
                                    If TextBox3.Text = "sus" Then
                                        If CStr(r1(0)).Length = 7 Then
                                            r1(0) = CStr(r1(0)).PadLeft(8, "0"c)
                                        End If
                                        If CStr(r1(0)).Length = 8 Then
                                            r1(0) = CStr(r1(0)).PadLeft(9, "0"c)
                                        End If
                                    End If

                                Else
                                    ' Column 9: serials become "yyyy-MM-dd HH:mm", parsed text
                                    ' becomes "dd/MM/yyyy", and unparsable text stays as is.
                                    If IsNumeric(r1(9)) Then
                                        Dim fromDate As Date = Date.FromOADate(r1(9))
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(9) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                    Else
                                        Try
                                            Dim fromDate As Date = Date.ParseExact(Trim(r1(9) & ""), "d MMMyy", Tdate)
                                            If fromDate.Year > 2500 Then
                                                fromDate = fromDate.AddYears(-543)
                                            End If
                                            r1(9) = fromDate.ToString("dd/MM/yyyy")
                                        Catch ex6 As Exception
                                        End Try
                                    End If
                                    ' Column 16 is converted only in this branch; the other rule
                                    ' set never touches it.
                                    If IsNumeric(r1(16)) Then
                                        Dim fromDate As Date = Date.FromOADate(r1(16))
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(16) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                    Else
                                        Try
                                            Dim fromDate As Date = Date.ParseExact(Trim(r1(16) & ""), "d MMMyy", Tdate)
                                            If fromDate.Year > 2500 Then
                                                fromDate = fromDate.AddYears(-543)
                                            End If
                                            r1(16) = fromDate.ToString("dd/MM/yyyy")
                                        Catch ex7 As Exception
                                        End Try
                                    End If
                                End If




                            Next
                        Else
                            ' The non-TCP rule set converts columns 4 and 6 to "yyyy-MM-dd" and
                            ' columns 5, 7 and, unless CheckBox1 is checked, 9 to "yyyy-MM-dd
                            ' HH:mm".
                            For Each r1 As Object In dsImport.Tables(0).Rows
                                ' With "sus", the code in column 0 is left-padded with zeros. The
                                ' two checks run in order, so seven characters become nine:
                                ' "1234567" becomes "01234567", then "001234567". An
                                ' eight-character code gets one zero, and other lengths stay
                                ' unchanged.
                                If TextBox3.Text = "sus" Then
                                    If CStr(r1(0)).Length = 7 Then
                                        r1(0) = Trim(CStr(r1(0)).PadLeft(8, "0"c))
                                    End If
                                    If CStr(r1(0)).Length = 8 Then
                                        r1(0) = CStr(r1(0)).PadLeft(9, "0"c)
                                    End If
                                End If
                                ' Column 4 accepts a serial or "dd/MM/yyyy" text, parsed with the
                                ' current culture, and both end as "yyyy-MM-dd". The same 2500
                                ' year check applies.
                                If IsNumeric(r1(4)) Then
                                    Dim fromDate As Date = Date.FromOADate(r1(4))
                                    If fromDate.Year > 2500 Then
                                        fromDate = fromDate.AddYears(-543)
                                    End If
                                    r1(4) = fromDate.ToString("yyyy-MM-dd")
                                Else
                                    Try
                                        Dim fromDate As Date = Date.ParseExact(Trim(r1(4) & ""), "dd/MM/yyyy", Nothing)
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(4) = fromDate.ToString("yyyy-MM-dd")
                                    Catch ex4 As Exception
                                    End Try
                                End If
                                ' Column 6 uses the same rules as column 4.
                                If IsNumeric(r1(6)) Then
                                    Dim fromDate As Date = Date.FromOADate(r1(6))
                                    If fromDate.Year > 2500 Then
                                        fromDate = fromDate.AddYears(-543)
                                    End If
                                    r1(6) = fromDate.ToString("yyyy-MM-dd")
                                Else
                                    Try
                                        Dim fromDate As Date = Date.ParseExact(Trim(r1(6) & ""), "dd/MM/yyyy", Nothing)
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(6) = fromDate.ToString("yyyy-MM-dd")
                                    Catch ex0 As Exception
                                    End Try
                                End If
                                ' Columns 5 and 7 here both read text with the TextBox2 pattern,
                                ' so the user must type a pattern that matches the sheet's time
                                ' cells exactly.
                                If IsNumeric(r1(5)) Then
                                    Dim fromDate As Date = Date.FromOADate(r1(5))
                                    If fromDate.Year > 2500 Then
                                        fromDate = fromDate.AddYears(-543)
                                    End If
                                    r1(5) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                Else
                                    Try
                                        Dim fromDate As Date = Date.ParseExact(Trim(r1(5) & ""), "" & TextBox2.Text & "", Nothing)
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(5) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                    Catch ex2 As Exception
                                    End Try
                                End If

                                If IsNumeric(r1(7)) Then
                                    Dim fromDate As Date = Date.FromOADate(r1(7))
                                    If fromDate.Year > 2500 Then
                                        fromDate = fromDate.AddYears(-543)
                                    End If
                                    r1(7) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                Else
                                    Try
                                        Dim fromDate As Date = Date.ParseExact(Trim(r1(7) & ""), "" & TextBox2.Text & "", Nothing)
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(7) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                    Catch ex3 As Exception
                                    End Try
                                End If
                                ' A checked CheckBox1 skips column 9 entirely; unchecked, column 9
                                ' gets the same TextBox2-based date-time conversion as columns 5
                                ' and 7.
                                If CheckBox1.Checked = True Then
                                Else
                                    If IsNumeric(r1(9)) Then
                                        Dim fromDate As Date = Date.FromOADate(r1(9))
                                        If fromDate.Year > 2500 Then
                                            fromDate = fromDate.AddYears(-543)
                                        End If
                                        r1(9) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                    Else
                                        Try
                                            Dim fromDate As Date = Date.ParseExact(Trim(r1(9) & ""), "" & TextBox2.Text & "", Nothing)
                                            If fromDate.Year > 2500 Then
                                                fromDate = fromDate.AddYears(-543)
                                            End If
                                            r1(9) = fromDate.ToString("yyyy-MM-dd HH:mm")
                                        Catch ex6 As Exception
                                        End Try
                                    End If
                                End If

                            Next
                        End If
                End Select

                ' Bound only after the conversions, so the grid shows the rewritten values; result
                ' gets the same converted DataSet.
                GridEX1.DataSource = dsImport.Tables(0)

                GridEX1.RetrieveStructure()
                result = dsImport
                name = Extension
                Select Case mccHealthType.Text
                    Case "หลักสูตร"
                        ' Asks the grid to show columns 5 and 7 with the general short date-time
                        ' pattern "g" for the course import.
                        GridEX1.RootTable.Columns(5).FormatString = "g"
                        GridEX1.RootTable.Columns(7).FormatString = "g"
                End Select

                ' Same positional captions as the .xlsx branch, including the duplicate Group_Code
                ' and Course_Code labels at positions 27 and 28 of the course layout.
                Select Case mccHealthType.Text
                    Case "หมวด"
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Group_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Group_Name"
                            End Select
                        Next
                    Case "หัวข้อ"
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Name"
                                Case 2
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Group_Code"
                                Case 3
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Detail"
                                Case 4
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Company_Code"
                            End Select
                        Next
                    Case "หลักสูตร"
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Code"
                                Case 2
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Group_Code"
                                Case 3
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_N"
                                Case 4
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Date"
                                Case 5
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Time"
                                Case 6
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_End"
                                Case 7
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_EndTime"
                                Case 8
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Hour"
                                Case 9
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Datealarm"
                                Case 10
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Type_CourseNameT"
                                Case 11
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "InstitueTrainNameT"
                                Case 12
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Organize_NameT"

                                Case 13
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "TN_Type_PaternName"
                                Case 14
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Point"
                                Case 15
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Budget"
                                Case 16
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "daywrite"
                                Case 17
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Ftfy1"
                                Case 18
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Ftfy2"
                                Case 19
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_name"
                                Case 20
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Stastusposi"
                                Case 21
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "showweb"
                                Case 22
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "mixsee"
                                Case 23
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Detail"
                                Case 24
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Company_Code"
                                Case 25
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Trainstatus"
                                Case 26
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "b17"
                                Case 27
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Group_Code"
                                Case 28
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Course_Code"
                            End Select
                        Next
                    ' Employee-and-course captions match the .xlsx branch position for position.
                    Case "พนักงานและหลักสูตร"
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "PersonCode"
                                Case 2
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Tmp_status"
                                Case 3
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Chkweb"
                                Case 4
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Hweb"
                                Case 5
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "PersonTrain_Grade"
                                Case 6
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Tmp_PassName"
                                Case 7
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Reason"
                            End Select
                        Next
                    ' Lecturer-and-course captions match the .xlsx branch position for position.
                    Case "วิทยากรและหลักสูตร"
                        For i As Integer = 0 To dsImport.Tables(0).Columns.Count - 1
                            Select Case i
                                Case 0
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Patern_Code"
                                Case 1
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Code"
                                Case 2
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_NameT"
                                Case 3
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Comeout"
                                Case 4
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Tel"
                                Case 5
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Education"
                                Case 6
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Fax"
                                Case 7
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Position"
                                Case 8
                                    GridEX1.RootTable.Columns(i).Width = 150
                                    GridEX1.RootTable.Columns(i).Caption = "Professor_Skill"
                            End Select
                        Next

                End Select
            Case Else
                ' Drops any table already named "Export" so the table built below can be added
                ' under that name.
                If ds.Tables.Contains("Export") Then ds.Tables.Remove("Export")
                ' Reads to the end of the stream one line at a time; Peek returns -1 once nothing
                ' is left.
                While sr.Peek() > -1

                    Dim s As String = sr.ReadLine()

                    ' A plain comma split with no quote handling: a quoted field containing a
                    ' comma becomes two fields, and an empty line gives one empty field.
                    Dim myarray As String() = s.Split(","c) '  sting array ที่แยกออกโดย comma delimited
                    ' Only the first line builds the columns. On later lines, adding "Column0"
                    ' again throws a duplicate-name error that the Catch swallows, so the table
                    ' keeps the first line's layout and is added to ds once.
                    Try
                        table.TableName = "Export"
                        Dim j As Integer = 0
                        ' The loop runs to myarray.Length inclusive, so it makes one column more
                        ' than the first line has fields. For example, "a,b,c" gives Column0 to
                        ' Column3, and Column3 stays empty.
                        For j = 0 To myarray.Length
                            ' Every column is a string column, so values stay as raw text with no
                            ' date or number parsing.
                            table.Columns.Add(New DataColumn("Column" & j, GetType(System.String)))

                        Next
                        ds.Tables.Add(table)
                    Catch ex As Exception
                    End Try

                    ' The string array is passed as the row's values and fills columns from index
                    ' 0; a line with fewer fields leaves the remaining columns null.
                    ds.Tables("Export").Rows.Add(myarray)

                End While
                Dim newRow As DataRow
                ' Adds one blank row and puts it at index 0, above the file's first line, so every
                ' file line sits one position lower in the table.
                newRow = ds.Tables("Export").NewRow()
                ds.Tables("Export").Rows.InsertAt(newRow, 0)
                ' Binds by DataSet and table name, unlike the Excel branches, which bind the table
                ' directly.
                GridEX1.SetDataBinding(ds, "Export")
                ' The imports read these rows by their place in the .xls sheet's layout, which a CSV file's lines keep.
                result = ds
                ' name gets the same ".xls" value that the .xls branch stores, not the file's own
                ' extension.
                name = ".xls"

                GridEX1.RetrieveStructure()

                ' Every column gets a multi-column combo editor from the grid's first drop-down, a
                ' 150 width and an empty caption. DropDowns(0) must exist in the designer layout,
                ' or the indexing fails.
                For i As Integer = 0 To ds.Tables("Export").Columns.Count - 1
                    GridEX1.RootTable.Columns(i).EditType = Janus.Windows.GridEX.EditType.MultiColumnCombo
                    GridEX1.RootTable.Columns(i).DropDown = GridEX1.DropDowns(0)
                    GridEX1.RootTable.Columns(i).Width = 150
                    GridEX1.RootTable.Columns(i).Caption = ""
                Next


        End Select
        Finally
            ' Closing the reader also closes the underlying FileStream. Because this runs in
            ' Finally, the early Exit Sub and the Return statements after failed Excel reads do
            ' not leave the file open.
            sr.Close()
        End Try

    End Sub

End Class
