Imports iAnywhere.Data.AsaClient
Imports mdobler.XPCommonControls
Imports Janus.Windows.GridEX
Imports System.IO
Public Class frmExcel
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every table the form uses lives in this one DataSet: Excel, Select, SelectCase, TAM_Case,
    ''' ShowDistinct and New. The grids bind to it by table name, and the handlers find the current
    ''' row through Me.BindingContext(ds_table, name).
    ''' </summary>
    Dim da_table As New Mydata(adoConn, "")
    Dim ds_table As New DataSet
    ''' <summary>
    ''' Set True just before the viewer form opens and False when Button2 closes this form; code
    ''' outside this form can read it through the public field.
    ''' </summary>
    Public ckexit As Boolean
    ''' <summary>
    ''' str_ holds the last SELECT built or chosen here and WH_ holds the condition text. Both are
    ''' copied into frmShowExcelandSave before it is shown.
    ''' </summary>
    Public str_, WH_ As String
    Dim LoadTableMaster As New GetMasterData
    ''' <summary>
    ''' The type code of the column last double-clicked in gexCase. GridEX3_DoubleClick uses it to
    ''' decide how to quote a picked value.
    ''' </summary>
    Public Type_Columns As String
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Rebuilds the Excel table from ADM_ExcelTn, one query per Code_L level: 0, then 1 to 6, then
    ''' 7, then 9 and above. No query selects Code_L = 8.
    ''' </summary>
    Public Sub Load_column(ByVal Wh As String)
        Try
            ' On the first call the Excel table does not exist yet, so Clear throws and the empty
            ' Catch swallows it. In that case FileSystem.Reset is skipped as well.
            ds_table.Tables("Excel").Clear()
            FileSystem.Reset()
        Catch ex As Exception
        End Try

        ' Wh is pasted in verbatim inside parentheses, so a condition such as "TN=1 or PN=1"
        ' cannot widen the Code_L filter.
        sqlStr = "SELECT ADM_ExcelTn.*  FROM ADM_Exceltn Where Code_L=0 and (" + Wh + ")"
        da_table.GetDataset(ds_table, sqlStr, "Excel")


        ' For levels 1 to 6, the matching LoginTime label (L_Cmb1 to L_Cmb6) is appended after two
        ' spaces to the Columns_T caption. These queries return only the six listed columns, not
        ' ADM_ExcelTn.*.
        sqlStr = "SELECT  ID_Excel, Columns_Excel, Columns_T + '  " + LoginTime.L_Cmb1 + "' as Columns_T, Columns_E, Join_Table,Type_Columns FROM ADM_ExcelTn Where  Code_L=1 and  (" + Wh + ")  order by Code_L,ID_Excel "
        da_table.GetDataset(ds_table, sqlStr, "Excel")

        sqlStr = "SELECT  ID_Excel, Columns_Excel, Columns_T + '  " + LoginTime.L_Cmb2 + "' as Columns_T, Columns_E, Join_Table,Type_Columns FROM ADM_ExcelTn Where  Code_L=2 and  (" + Wh + ")  order by Code_L,ID_Excel "
        da_table.GetDataset(ds_table, sqlStr, "Excel")

        sqlStr = "SELECT  ID_Excel, Columns_Excel, Columns_T + '  " + LoginTime.L_Cmb3 + "' as Columns_T, Columns_E, Join_Table,Type_Columns FROM ADM_ExcelTn Where  Code_L=3 and  (" + Wh + ")  order by Code_L,ID_Excel "
        da_table.GetDataset(ds_table, sqlStr, "Excel")

        sqlStr = "SELECT  ID_Excel, Columns_Excel, Columns_T + '  " + LoginTime.L_Cmb4 + "' as Columns_T, Columns_E, Join_Table,Type_Columns FROM ADM_ExcelTn Where  Code_L=4 and  (" + Wh + ")  order by Code_L,ID_Excel "
        da_table.GetDataset(ds_table, sqlStr, "Excel")

        sqlStr = "SELECT  ID_Excel, Columns_Excel, Columns_T + '  " + LoginTime.L_Cmb5 + "' as Columns_T, Columns_E, Join_Table,Type_Columns FROM ADM_ExcelTn Where  Code_L=5 and  (" + Wh + ")  order by Code_L,ID_Excel "
        da_table.GetDataset(ds_table, sqlStr, "Excel")

        sqlStr = "SELECT  ID_Excel, Columns_Excel, Columns_T + '  " + LoginTime.L_Cmb6 + "' as Columns_T, Columns_E, Join_Table,Type_Columns FROM ADM_ExcelTn Where  Code_L=6 and  (" + Wh + ")  order by Code_L,ID_Excel "
        da_table.GetDataset(ds_table, sqlStr, "Excel")

        sqlStr = "SELECT ADM_ExcelTn.*  FROM ADM_ExcelTn Where Code_L=7 and (" + Wh + ") order by Code_L,ID_Excel "
        da_table.GetDataset(ds_table, sqlStr, "Excel")

        sqlStr = "SELECT ADM_ExcelTn.*  FROM ADM_ExcelTn Where Code_L>=9 and (" + Wh + ") order by Code_L,ID_Excel "
        da_table.GetDataset(ds_table, sqlStr, "Excel")

    End Sub
    ''' <summary>
    ''' Creates the Select and SelectCase tables with the ADM_ExcelTn column layout, so rows copied
    ''' from Excel fit them. The ID_Excel = 0 filter also brings along any rows with that id.
    ''' </summary>
    Public Sub Load_TableSelect()
        Try
            ds_table.Tables("Select").Clear()
            FileSystem.Reset()
        Catch ex As Exception
        End Try
        sqlStr = "SELECT ADM_ExcelTn.*  FROM ADM_ExcelTn Where ID_Excel=0"
        da_table.GetDataset(ds_table, sqlStr, "Select")

        Try
            ds_table.Tables("SelectCase").Clear()
            FileSystem.Reset()
        Catch ex As Exception
        End Try
        sqlStr = "SELECT ADM_ExcelTn.*  FROM ADM_ExcelTn Where ID_Excel=0"
        da_table.GetDataset(ds_table, sqlStr, "SelectCase")

        ' TAM_Case must exist in ds_table after this call, because GridEX1 binds to it next and
        ' GridEX1_DoubleClick reads its P_Name column.
        LoadTableMaster.TAM_Case(ds_table)
        GridEX1.SetDataBinding(ds_table, "TAM_Case")

    End Sub
    ''' <summary>
    ''' The tables are loaded before each grid is bound to them. grd_Excel and gexCase share the
    ''' "Excel" data member, so the handlers read one shared "Excel" position.
    ''' </summary>
    Private Sub frmExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_column("TN=1 or PN=1")
        grd_Excel.SetDataBinding(ds_table, "Excel")
        ''------
        gexCase.SetDataBinding(ds_table, "Excel")
        ''----------
        Load_TableSelect()
        grd_Select.SetDataBinding(ds_table, "Select")

        ' In English mode, column 1 of the three column grids is rebound from its designer member
        ' to Columns_E, and its captions are set in English.
        If LangRe = "E" Then
            Call App.SetCtrl(Me, GroupBox1, GroupBox3)
            grd_Excel.RootTable.Columns(1).Caption = "Column Name"
            grd_Select.RootTable.Columns(1).Caption = "Column Name"
            gexCase.RootTable.Columns(1).Caption = "Column Name"
            grd_Excel.RootTable.Columns(1).DataMember = "Columns_E"
            grd_Select.RootTable.Columns(1).DataMember = "Columns_E"
            gexCase.RootTable.Columns(1).DataMember = "Columns_E"

            GridEX3.RootTable.Columns(1).Caption = "Data"
            Me.Text = "Export Excel"
        End If
    End Sub

    ''' <summary>
    ''' Copies the current Excel row into Select unless it is a "-" group header. DS_MoveNext is
    ''' then called on the Excel binding, whether or not a row was copied.
    ''' </summary>
    Private Sub btt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btt1.Click
        Dim drt As DataRow
        Dim n As Integer = Me.BindingContext(ds_table, "Excel").Position
        If n > -1 Then
            If Trim(ds_table.Tables("Excel").Rows(n)("Columns_Excel") & "") <> "-" Then
                drt = ds_table.Tables("Select").NewRow
                drt("Columns_Excel") = ds_table.Tables("Excel").Rows(n)("Columns_Excel")
                drt("Columns_T") = ds_table.Tables("Excel").Rows(n)("Columns_T")
                drt("Columns_E") = ds_table.Tables("Excel").Rows(n)("Columns_E")
                drt("Join_Table") = ds_table.Tables("Excel").Rows(n)("Join_Table")
                drt("Type_Columns") = ds_table.Tables("Excel").Rows(n)("Type_Columns")
                ds_table.Tables("Select").Rows.Add(drt)
            End If
        End If
        da_table.DS_MoveNext(Me, ds_table, "Excel")
    End Sub

    Private Sub btt3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btt3.Click
        ' Position is -1 when the Select binding has no rows, so an empty list is left alone.
        Dim n As Integer = Me.BindingContext(ds_table, "Select").Position
        If n > -1 Then
            ds_table.Tables("Select").Rows(n).Delete()
        End If
    End Sub

    ''' <summary>
    ''' Builds the export query and opens the viewer. Select rows become the column list, the join
    ''' text comes from the Join_Table values of Select and SelectCase, and txtCase becomes the
    ''' condition.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim drt_s As DataView = New DataView(ds_table.Tables("Select"))
        Dim read As DataRow

        WH_ = ""
        Dim i As Integer
        Dim S() As String
        Dim ss As String = ""
        Try
            ' "New" is removed first because Tables.Add below throws on a duplicate name when the
            ' button is pressed again.
            ds_table.Tables.Remove("New")
        Catch ex As Exception
        End Try
        Dim Lang As Boolean

        ' Each column is aliased by Columns_E or Columns_T, depending on the language. For
        ' example, rows (A, Name) and (B, Age) give "A  AS [Name],B AS [Age]".
        Lang = LangRe = "E"
        If Lang = True Then
            For Each read In ds_table.Tables("Select").Rows
                If ss = "" Then
                    ss = read("Columns_Excel") & "  AS [" & read("Columns_E") & "]"
                Else
                    ss = ss & "," & read("Columns_Excel") & " AS [" & read("Columns_E") & "]"
                End If
            Next
        Else
            For Each read In ds_table.Tables("Select").Rows
                If ss = "" Then
                    ss = read("Columns_Excel") & "  AS [" & read("Columns_T") & "]"
                Else
                    ss = ss & "," & read("Columns_Excel") & " AS [" & read("Columns_T") & "]"
                End If
            Next

        End If

        ' Rows from SelectCase are merged in because columns used only in the condition still need
        ' their joins in the query.
        Dim dr4 As DataTable = ds_table.Tables("Select").Clone
        dr4.TableName = "New"
        Dim row As DataRow
        For Each row In ds_table.Tables("Select").Select("Join_Table <> ''")
            dr4.ImportRow(row)
        Next
        For Each row In ds_table.Tables("SelectCase").Select("Join_Table <> ''")
            dr4.ImportRow(row)
        Next

        ds_table.Tables.Add(dr4)
        drt_s = New DataView(ds_table.Tables("New"))
        drt_s.RowFilter = "Join_Table <> ''"
        ' Sorting descending puts equal Join_Table values next to each other. The loop compares
        ' each value only with the previous one, so it needs that grouping to skip repeats.
        drt_s.Sort = "Join_Table desc"

        Dim Join__Table As String = ""
        Dim Join__T As String = ""

        For i = 0 To drt_s.Count - 1
            If Join__Table = "" Then
                Join__Table = drt_s(i)("Join_Table") & ""
                ' A value "X-Y" is split at "-" and written as "  Y X". A value with no "-" is
                ' written as it is. For example, "A-B" becomes "  B A".
                S = Split(Trim(drt_s(i)("Join_Table") & ""), "-")

                If S.Length >= 2 Then
                    Join__T = "  " & S(1) & " " & S(0)

                Else

                    Join__T = "  " & S(0)
                End If


            Else
                If Trim(Join__Table & "") <> Trim(drt_s(i)("Join_Table") & "") Then
                    S = Split(Trim(drt_s(i)("Join_Table") & ""), "-")
                    If S.Length >= 2 Then
                        ' InStr is a plain substring test. After "A-B", a value "C-B" finds "B"
                        ' already in the text and adds only "   C", while "C-D" adds "  D C".
                        If InStr(Join__T, S(1)) <> 0 Then
                            Join__T = Join__T & "   " & S(0)
                        Else
                            Join__T = Join__T & "  " & S(1) + " " + S(0)
                        End If
                    Else

                        ' A single-part value is added only when that text does not already appear
                        ' anywhere in the join string.
                        If InStr(Join__T, S(0)) <> 0 Then
                        Else
                            Join__T = Join__T & "  " & S(0)

                        End If

                    End If
                    Join__Table = drt_s(i)("Join_Table") & ""

                End If
            End If
        Next

        Try
            ds_table.Tables("Export").Clear()
            FileSystem.Reset()
        Catch ex As Exception
        End Try
        ' An empty column list means Select had no rows, so no query is built and the viewer is
        ' not opened.
        If ss = "" Then
            Exit Sub
        End If


        ' The query is assembled as the column list, then LoginTime.sqlForm, then the join text.
        ' The condition is not part of it; it travels separately as WH_.
        str_ = "SELECT  " & ss & LoginTime.sqlForm & Join__T

        WH_ = txtCase.Text
        ckexit = True
        If ckexit = True Then
            Dim frm As New frmShowExcelandSave()
            frm.WH_ = WH_
            frm.str_ = str_
            frm.ShowDialog()
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ckexit = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses the column under the shared Excel position in three ways. It appends the column to the
    ''' condition text, records it in SelectCase so Button1 adds its join, and lists the column's
    ''' distinct values in GridEX3.
    ''' </summary>
    Private Sub gexCase_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gexCase.DoubleClick
        Dim n As Integer
        If ds_table.Tables("Excel").Rows.Count > 0 Then
            n = Me.BindingContext(ds_table, "Excel").Position
            ' A "-" row heads a group of columns and is no column, as btt1 skips it.
            If n > -1 AndAlso Trim(ds_table.Tables("Excel").Rows(n)("Columns_Excel") & "") <> "-" Then
                txtCase.Text = txtCase.Text & "  " & ds_table.Tables("Excel").Rows(n)("Columns_Excel")
                ' Stored for GridEX3_DoubleClick, which quotes picked values according to this
                ' type code.
                Type_Columns = ds_table.Tables("Excel").Rows(n)("Type_Columns") & ""

                Dim drt As DataRow
                drt = ds_table.Tables("SelectCase").NewRow
                drt("Columns_Excel") = ds_table.Tables("Excel").Rows(n)("Columns_Excel")
                drt("Columns_T") = ds_table.Tables("Excel").Rows(n)("Columns_T")
                drt("Columns_E") = ds_table.Tables("Excel").Rows(n)("Columns_E")
                drt("Join_Table") = ds_table.Tables("Excel").Rows(n)("Join_Table")
                ds_table.Tables("SelectCase").Rows.Add(drt)

                Try
                    ds_table.Tables("ShowDistinct").Clear()
                    FileSystem.Reset()
                Catch ex As Exception
                End Try
                Dim d As String
                If Trim(ds_table.Tables("Excel").Rows(n)("Join_Table") & "") <> "" Then
                    Dim S() As String
                    S = Split(Trim(ds_table.Tables("Excel").Rows(n)("Join_Table") & ""), "-")
                    If S.Length >= 2 Then
                        ' Code_L values above 151 keep only the first part of the join, except
                        ' 154. For example, "A-B" gives "  A" at Code_L 160 but "  B A" at 154 or
                        ' at 151 and below.
                        If ds_table.Tables("Excel").Rows(n)("Code_L") > 151 Then
                            d = "  " & S(0)
                            If ds_table.Tables("Excel").Rows(n)("Code_L") = 154 Then
                                d = "  " & S(1) & " " & S(0)
                            End If
                        Else
                            d = "  " & S(1) & " " & S(0)
                        End If
                    Else
                        d = "  " & S(0)
                    End If
                Else
                    ' With no join, d is a single space, so the query ends after
                    ' LoginTime.sqlForm.
                    d = " "
                End If
                sqlStr = "SELECT distinct " & ds_table.Tables("Excel").Rows(n)("Columns_Excel") & " as Data " & LoginTime.sqlForm & d

                da_table.GetDataset(ds_table, sqlStr, "ShowDistinct")
                GridEX3.SetDataBinding(ds_table, "ShowDistinct")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Clears the condition: the SelectCase rows that feed Button1's joins and the condition text.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ds_table.Tables("SelectCase").Clear()
            FileSystem.Reset()
        Catch ex As Exception
        End Try
        txtCase.Text = ""
    End Sub

    ''' <summary>
    ''' Appends the P_Name of the current TAM_Case row to the condition text, after two spaces.
    ''' </summary>
    Private Sub GridEX1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.DoubleClick
        Dim n As Integer
        If ds_table.Tables("TAM_Case").Rows.Count > 0 Then
            n = Me.BindingContext(ds_table, "TAM_Case").Position
            If n > -1 Then
                txtCase.Text = txtCase.Text & "  " & ds_table.Tables("TAM_Case").Rows(n)("P_Name")
            End If
        End If
    End Sub

    ''' <summary>
    ''' In the shown code ShowDistinct is filled only by gexCase_DoubleClick, which sets
    ''' Type_Columns first. The Contains check therefore also keeps Type_Columns set before ToUpper
    ''' is called.
    ''' </summary>
    Private Sub GridEX3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX3.DoubleClick
        Dim n As Integer
        If ds_table.Tables.Contains("ShowDistinct") AndAlso ds_table.Tables("ShowDistinct").Rows.Count > 0 Then
            n = Me.BindingContext(ds_table, "ShowDistinct").Position
            Dim S(2) As String
            Select Case Type_Columns.ToUpper
                Case "NV"
                    S(1) = "'"
                    S(2) = "'"
                Case "DT"
                    S(1) = "'"
                    S(2) = "'"
                Case "I"
                    S(1) = ""
                    S(2) = ""
                Case Else
                    S(1) = ""
                    S(2) = ""

            End Select

            If n > -1 Then
                Select Case Type_Columns.ToUpper
                    Case "DT"
                        ' DT values go through ConvertDate before quoting. Every other type is
                        ' appended as read from the Data column.
                        txtCase.Text = txtCase.Text & "  " & S(1) & ConvertDate(ds_table.Tables("ShowDistinct").Rows(n)("Data")) & S(2)
                    Case Else
                        txtCase.Text = txtCase.Text & "  " & S(1) & ds_table.Tables("ShowDistinct").Rows(n)("Data") & S(2)
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Restores a saved selection from TmpSelectReport. It reads &lt;name&gt;S.xml as the schema,
    ''' then &lt;name&gt;T.xml as the data, then &lt;name&gt;.txt as the condition text. These are
    ''' the three files SaveCaseRunReport writes.
    ''' </summary>
    Public Sub LoadCaseRunReport(ByVal FileName As String)
        Try
            ' Select is cleared first so the loaded rows take the place of the current ones. Any
            ' error in the XML step is swallowed and the text file is still read.
            ds_table.Tables("Select").Clear()
            ds_table.ReadXmlSchema(Application.StartupPath & "\TmpSelectReport\" & FileName & "S.xml")
            ds_table.ReadXml(Application.StartupPath & "\TmpSelectReport\" & FileName & "T.xml")
        Catch ex As Exception

        End Try
        Dim fs As System.IO.FileStream
        Try
            fs = New FileStream(Application.StartupPath & "\TmpSelectReport\" & FileName & ".txt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim Stream As StreamReader = New StreamReader(fs)
            txtCase.Text = Stream.ReadToEnd
            ' A condition of exactly one space is treated as empty. Any failure to open or read
            ' the text file also leaves the condition empty.
            If txtCase.Text = " " Then
                txtCase.Text = ""
            End If
            fs.Close()
        Catch ex As Exception
            txtCase.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Only the name the user picks is used, not its folder. The files are always looked up under
    ''' StartupPath\TmpSelectReport.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        OpenFileDialog1.Filter = "Text File|*.txt"
        OpenFileDialog1.InitialDirectory = Application.StartupPath + "\TmpSelectReport\"
        OpenFileDialog1.DefaultExt = "txt"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim p As Array
            Dim FileName As String
            FileName = System.IO.Path.GetFileName(OpenFileDialog1.FileName)
            ' The name is cut at its first ".", so "report.v2.txt" loads the files of "report".
            p = FileName.Split(".")
            FileName = p(0)
            LoadCaseRunReport(FileName)
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim FileName As String
        Dim n As Array
        Try
            ' Creates the folder when it is missing. When it already exists, MkDir throws and the
            ' error is ignored.
            MkDir(Application.StartupPath & "\TmpSelectReport")
        Catch ex As Exception
        End Try
        SaveFileDialog1.Filter = "Text File|*.txt"
        SaveFileDialog1.InitialDirectory = Application.StartupPath + "\TmpSelectReport\"
        SaveFileDialog1.DefaultExt = "txt"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Assigning Text sets the form's caption to the full chosen path.
            Text = SaveFileDialog1.FileName
            FileName = System.IO.Path.GetFileName(SaveFileDialog1.FileName)
            n = FileName.Split(".")
            FileName = n(0)
            ' The chosen .txt file and both XML files for the base name are deleted before saving,
            ' so no earlier data remains.
            If System.IO.File.Exists(SaveFileDialog1.FileName) Then
                System.IO.File.Delete(SaveFileDialog1.FileName)
            End If
            If System.IO.File.Exists(Application.StartupPath & "\TmpSelectReport\" & FileName & "S.xml") Then
                System.IO.File.Delete(Application.StartupPath & "\TmpSelectReport\" & FileName & "S.xml")
            End If
            If System.IO.File.Exists(Application.StartupPath & "\TmpSelectReport\" & FileName & "T.xml") Then
                System.IO.File.Delete(Application.StartupPath & "\TmpSelectReport\" & FileName & "T.xml")
            End If

            SaveCaseRunReport(FileName)
        End If

    End Sub
    ''' <summary>
    ''' Writes the Select rows and the condition text under TmpSelectReport, using the layout
    ''' LoadCaseRunReport reads back.
    ''' </summary>
    Public Sub SaveCaseRunReport(ByVal FileName As String)
        Dim DsSave As New DataSet
        ' Select is copied because a DataTable can belong to only one DataSet, and ds_table still
        ' owns the original.
        DsSave.Tables.Add(ds_table.Tables("Select").Copy)
        ' Schema and data go to separate files so that ReadXmlSchema followed by ReadXml can
        ' rebuild the Select table with its column types.
        DsSave.WriteXmlSchema(Application.StartupPath & "\TmpSelectReport\" & FileName & "S.xml")
        DsSave.WriteXml(Application.StartupPath & "\TmpSelectReport\" & FileName & "T.xml")

        ' FileMode.Create truncates any existing file. WriteLine adds a line break after the
        ' condition text.
        Dim fs As New System.IO.FileStream(Application.StartupPath + "\TmpSelectReport\" + FileName + ".txt", System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.Read)
        Dim Strteam As New StreamWriter(fs)
        Strteam.WriteLine(txtCase.Text)
        Strteam.Close()
        fs.Close()

    End Sub
    Private Sub gexCase_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gexCase.FormattingRow

    End Sub

    ''' <summary>
    ''' Opens the viewer with a fixed query listing PNT_Person name fields and TN_Patern__Course
    ''' fields for each TN_TrainPerson row. WH_ is emptied so no condition from txtCase is passed.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        str_ = "SELECT    TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N, TN_Patern__Course.Patern_Time,                       " & _
                             "TN_Patern__Course.Patern_EndTime, TN_Patern__Course.Patern_Date, TN_Patern__Course.Patern_End, TN_TrainPerson.PersonID,                         " & _
                             "TN_TrainPerson.Patern_ID, PNT_Person.FnameT, PNT_Person.LnameT FROM         PNT_Person LEFT OUTER JOIN                      " & _
                             "TN_TrainPerson ON PNT_Person.PersonID = TN_TrainPerson.PersonID RIGHT OUTER JOIN                      " & _
                             "TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & _
                             " where (TN_TrainPerson.PersonID IS NOT NULL)" & _
                             "ORDER BY TN_TrainPerson.PersonID  "


        WH_ = ""

        ckexit = True
        If ckexit = True Then
            Dim frm As New frmShowExcelandSave()
            frm.WH_ = WH_
            frm.str_ = str_
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the viewer with a fixed query listing each Patern_ID and PersonID pair that occurs
    ''' more than once in TN_TrainPerson. For example, a pair stored three times is listed with
    ''' Expr1 = 3.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        str_ = "SELECT DISTINCT Patern_ID, PersonID, COUNT(Patern_ID) AS Expr1" & _
                " FROM         TN_TrainPerson" & _
                " GROUP BY Patern_ID, PersonID" & _
                " HAVING      (COUNT(Patern_ID) > 1)"


        WH_ = ""

        ckexit = True
        If ckexit = True Then
            Dim frm As New frmShowExcelandSave()
            frm.WH_ = WH_
            frm.str_ = str_
            frm.ShowDialog()
        End If
    End Sub

End Class
