''' <summary>
''' A form that lets the user stamp a new comst2 batch number onto flagged TN_Patern__Course rows
''' and browse the batch numbers already used. On load it tries to add the comst2 column, then fills
''' a combo with the distinct non-null comst2 values. Button4 computes max(comst2)+1 and writes it
''' to every row of each patern_id whose ftfy1 and ftfy2 are both 1 for the current company. Button1
''' and Button3 open a chosen report or picture from folders under the startup path. The dataset ds
''' and helper da are shared by all queries, each result kept under its own table name.
''' </summary>
Public Class Frmcomst2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Dim dggg As New Mydata(adoConn, "")
    Dim dgggs As New DataSet
    Dim ds As New DataSet
    Dim da As New Mydata(adoConn, "")
    Dim ds_conFig As New DataSet
    Dim da_conFig1 As New Mydata(adoConn, "")
    Dim da_conFig As New Mydata(adoConn, "")

    Private Sub Frmcomst2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The ALTER runs on every load, so it fails once the column exists; the empty Catch
            ' swallows that and loading still reaches getcomst2.
            cmdsqlStr = " ALTER TABLE  TN_Patern__Course  Add comst2  numeric  NULL "
            With cExecute
                .sqlStr = cmdsqlStr
                .cmdConnection()
                .ExecuteNonQuery()
            End With
        Catch ex As Exception

        End Try
        getcomst2()
    End Sub
    Private Sub getcomst2()
        sql = "select distinct comst2 from TN_Patern__Course where comst2 is not null "
        Try
            ' On the first call table "ff" does not exist yet, so Clear throws and is ignored; on
            ' later calls clearing empties the table before it is refilled.
            ds.Tables("ff").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "ff")
        MultiColumnCombo1.DataSource = ds.Tables("ff")
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFileDialog2.Filter = "Text File|*.rpt"
        OpenFileDialog2.InitialDirectory = Application.StartupPath + "\TmpSelectReport\"
        OpenFileDialog2.DefaultExt = "rpt"
        If OpenFileDialog2.ShowDialog = DialogResult.OK Then
            Dim strwwmp As String = IO.Path.GetFileName(OpenFileDialog2.FileName)
            Dim reportviews As New FrmReportView()
            reportviews._ReportFile = New ReportClass
            cry2.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
            ' Only the file name is kept, so a file picked in another folder is still looked up
            ' under TmpSelectReport.
            cry2.ReportFileName = Application.StartupPath & "\TmpSelectReport\" & strwwmp & ""
            cry2.Action = 1
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        OpenFileDialog1.Filter = "Picture|*.jpg"
        OpenFileDialog1.InitialDirectory = Application.StartupPath + "\TmpSelectReport\1\"
        OpenFileDialog1.DefaultExt = "jpg"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim strwwmp As String = IO.Path.GetFileName(OpenFileDialog1.FileName)
            ' The picture opens in whatever application the system associates with its file type.
            Process.Start(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim rowds As DataRow
        cExecute = New connExecute 'กำหนดค่าให้ class cmdExecuteNonQuery
        If App.msgBoxNew.msgChkcomst2() Then 'ถ้าตอบ ok ให้บันทึก

            ' Starting at 1 and adding the current maximum gives max+1, e.g. max 7 becomes 8. If
            ' the column holds no values, max returns NULL, the addition throws, and valusw stays
            ' 1.
            Dim valusw As Integer = 1
            sql = "select max( comst2) as tt  from TN_Patern__Course "
            Try
                ds.Tables("mapatmw").Clear()
            Catch ex As Exception
                valusw = 1
            End Try
            Try
                da.GetDataset(ds, sql, "mapatmw")
                valusw += (ds.Tables("mapatmw").Rows(0)("tt"))
            Catch ex As Exception

            End Try


            sql = "select distinct patern_id from TN_Patern__Course where    ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & ""
            Try
                ds.Tables("patmw").Clear()
            Catch ex As Exception

            End Try

            da.GetDataset(ds, sql, "patmw")

            ' Each patern_id is updated and committed in its own transaction, so earlier updates
            ' remain if a later one fails.
            For Each rowds In ds.Tables("patmw").Rows

                cExecute.BeginTransaction()
                ' Resetting ftfy1 and ftfy2 to 0 keeps these patterns out of the next run's
                ' selection, and every pattern in this run gets the same batch number.
                sql = "Update  TN_Patern__Course set ftfy1 = 0 ,ftfy2 = 0 ,comst2 = " & (valusw) & " ,f12 = 0 where patern_id = " & rowds("patern_id") & " "
                cExecute.sqlStr = sql
                cExecute.cmdConnection()
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Next
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
