''' <summary>
''' Copies the rows of the grid assigned to gdxExport into a new Excel workbook and shows progress
''' on the form's bar. When the copy finishes it leaves Excel visible and closes the form. The
''' caller must set gdxExport before the form is first activated, because the Activated handler
''' starts ExportExcel once, guarded by exportStarted. On any exception, Excel quits without prompts
''' and the error text is shown.
''' </summary>
Public Class frmExportProcess

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public gdxExport As Janus.Windows.GridEX.GridEX
    Public ds_ As New DataSet
    Public Sub ExportExcel()
        Dim ExcelApp As New Microsoft.Office.Interop.Excel.ApplicationClass()
        Dim dbData As New Mydata(adoConn, "")
        Dim ds As New DataSet
        Dim I, J As Integer
        Dim myrange As Microsoft.Office.Interop.Excel.Range
        Dim ExcelBook As Microsoft.Office.Interop.Excel.Workbook
        Dim ExcelSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim X() As Long = New Long(2) {}
        Dim Re As Integer = 0
        Dim Cur As Integer = 1
        Dim TOT_RECORD, ii As Integer
        Try
            ExcelBook = ExcelApp.Workbooks.Add()
            ExcelSheet = ExcelBook.Worksheets("sheet1")
            TOT_RECORD = gdxExport.RecordCount
            ' The range starts at A1, so its Cells(row, col) match sheet cells directly: row 1
            ' holds captions and records fill rows 2 to RecordCount+1.
            myrange = ExcelSheet.Range("A1", "Z" & (TOT_RECORD + 1))

            Re = 0
            Cur = 1
            J = 1
            X(0) = 0
            X(1) = 0
            X(2) = 0

            X(0) = gdxExport.RecordCount
            XtraProgressBar1.Visible = True
            XtraProgressBar1.BarValue = 0
            ii = CInt(gdxExport.RootTable.Columns.Count)
            For I = 0 To ii - 1
                ' The sheet column follows the grid column index, so hidden columns leave blank
                ' sheet columns instead of shifting later ones left.
                If gdxExport.RootTable.Columns.Item(I).Visible = True Then myrange.Cells(1, I + 1).value = gdxExport.RootTable.Columns.Item(I).Caption
            Next

            gdxExport.MoveFirst()
            For veh = 1 To gdxExport.RecordCount
                ' Lets the form repaint the progress bar between rows of this loop, which runs on
                ' the UI thread.
                Application.DoEvents()
                X(1) = X(1) + 1
                If XtraProgressBar1.BarValue < XtraProgressBar1.BarMax Then
                    ' Gives the percentage done; for example, 25 of 200 records gives
                    ' Int(0.125*100) = 12.
                    XtraProgressBar1.BarValue = Int(X(1) / X(0) * 100)
                    If LangRe = "E" Then XtraProgressBar1.TextBegin = "Export to Excel Now" Else XtraProgressBar1.TextBegin = "กำลังส่งออกข้อมูล"
                    XtraProgressBar1.BarPerformStep()
                End If
                Cur = 1

                J = J + 1
                For I = 0 To ii - 1
                    If gdxExport.RootTable.Columns.Item(I).Visible = True Then
                        ' GetValue reads the grid's current row, which MoveNext advances at the
                        ' end of each pass.
                        If TypeOf gdxExport.GetValue(I) Is String Then
                            ' The leading apostrophe makes Excel keep the text as typed instead of
                            ' converting strings that look like numbers or dates.
                            myrange.Cells(J, I + 1).value = "'" & gdxExport.GetValue(I)
                        Else
                            myrange.Cells(J, I + 1).value = gdxExport.GetValue(I)
                        End If
                    End If
                Next
                Re = Re + 1
                gdxExport.MoveNext()
            Next

            ExcelApp.Visible = True
            XtraProgressBar1.Visible = False
        Catch ex As Exception
            ExcelApp.DisplayAlerts = False
            ExcelApp.Quit()
            MsgBox(Err.Description)
        End Try
        ' Runs after both success and failure, so the form always closes.
        Me.Close()
    End Sub
    Private Sub frmExportProcess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LangRe = "E" Then Me.Text = "Export Excel Now"
    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains focus, and this flag keeps the export from
    ''' running again.
    ''' </summary>
    Private exportStarted As Boolean = False

    Private Sub frmExportProcess_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If exportStarted Then Exit Sub
        exportStarted = True
        ExportExcel()
    End Sub
End Class
