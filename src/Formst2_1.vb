Imports CrystalDecisions.CrystalReports.Engine



''' <summary>
''' A year picker drives a two-level editor for training approval data. Changing the year loads
''' course pattern names that match that year and the current CompanyID into GridEX2. Selecting or
''' clicking a pattern loads its enrolled people into GridEX5, grouped by one column. Buttons copy
''' the text boxes and the date picker into every loaded row in memory, and Button3 writes each row
''' back to TN_TrainPerson. The DataSet ds is shared by all these steps: "patern" feeds GridEX2, and
''' "pers" is rebuilt by getper and newtt22 and then read by the buttons.
''' </summary>
Public Class Formst2_1
    Inherits System.Windows.Forms.Form
    Dim da As New Mydata(adoConn, "")
    Dim daw As New Mydata(adoConn, "")
    Dim ds_Navigation As New DataSet
    Dim ds As New DataSet
    Dim dsw As New DataSet
    ''' <summary>
    ''' Holds the selected year, and in newtt22 the year after it.
    ''' </summary>
    Dim tf1 As Integer
    ''' <summary>
    ''' Row count of the last "pers" load made by newtt22.
    ''' </summary>
    Dim ttt3 As Integer
    Dim GetMasterData As New GetMasterData
    Dim dna As New DataTable
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "function"
    Private Sub getpatern()
        tf1 = CalendarCombo4.Value.Year
        ' The GROUP BY lists tmp_status, ftfy1, ftfy2 and companyid so that HAVING can filter on
        ' them. The year is compared as a quoted string, which SQL Server converts for the
        ' comparison.
        sql = "select  distinct   patern_name,TN_Type_PaternID  FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID  where   datepart(year , patern_date) = '" & tf1 & "'  group by TN_Type_PaternID, Patern_Name ,  tmp_status   ,ftfy1,ftfy2,companyid      having TN_Type_PaternID <> 1   and ftfy1 = 1 and ftfy2 = 1 and companyid = " & CompanyID & ""
        Try
            ' On the first call the "patern" table does not exist yet, so Tables returns Nothing
            ' and Clear throws; the empty Catch lets the first load go ahead.
            ds.Tables("patern").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "patern")
        GridEX2.DataSource = ds.Tables("patern")
    End Sub
    Private Sub getper()
        ' GetValue(0) & "" turns a missing selection into an empty string, and apostrophes are
        ' doubled so the name can sit inside the SQL literal. The pt column starts empty and is
        ' filled in below.
        sql = " SELECT  distinct     TN_Patern__Course.Patern_name , TN_Patern__Course.Patern_n ,'' as  pt ,   TN_TrainPerson.patern_id,TN_TrainPerson.personid  , TN_TrainPerson.noapp,TN_TrainPerson.bookapp,TN_TrainPerson.dateapp   , PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, PNT_Person.FnameE, PNT_Person.LnameE FROM         TN_TrainPerson RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN                      PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID where      TN_Patern__Course.Patern_Name = '" & Replace(GridEX2.GetValue(0) & "", "'", "''") & "' and TN_TrainPerson.tmp_status = 1 and datepart(year , patern_date) = '" & CalendarCombo4.Value.Year & "' "

        Try
            ds.Tables("pers").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "pers")
        For Each dr As DataRow In ds.Tables("pers").Rows
            ' Builds the display label from the name, a fixed label and the round number; for
            ' example, Patern_name "A" and Patern_n 3 give "A รู่นที่3 ".
            dr("pt") = "" & dr("Patern_name") & " รู่นที่" & dr("Patern_n") & " "
        Next
        GridEX5.DataSource = ds.Tables("pers")
    End Sub
    ''' <summary>
    ''' Adds one grouping level on the named GridEX5 column. Each call stacks another group, so
    ''' callers clear Groups first.
    ''' </summary>
    Private Sub SetGroup(ByVal groupby As String)
        Dim gridexGroup As New Janus.Windows.GridEX.GridEXGroup
        gridexGroup.Column = Me.GridEX5.RootTable.Columns(groupby)
        gridexGroup.GroupPrefix = ""
        Me.GridEX5.RootTable.Groups.Add(gridexGroup)

    End Sub
#End Region

    Private Sub Formst2_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the year can raise ValueChanged, which fills "patern" through getpatern.
        CalendarCombo4.Value = Now
        CalendarCombo3.Value = Now

        Call getper()
        GetMasterData.GetPosition(ds, da)
    End Sub

    Private Sub CalendarCombo4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalendarCombo4.ValueChanged
        Call getpatern()
    End Sub

    Private Sub GridEX2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX2.Click
        Try
            Call getper()
            ' Clearing before SetGroup keeps one grouping level; without it, each click would nest
            ' another group.
            Me.GridEX5.RootTable.Groups.Clear()
            Call SetGroup("Column8")
            Me.GridEX5.Refresh()
            Me.GridEX5.Refetch()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridEX2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX2.SelectionChanged
        Try
            Call getper()
            Me.GridEX5.RootTable.Groups.Clear()
            Call SetGroup("Column8")
            Me.GridEX5.Refresh()
            Me.GridEX5.Refetch()
        Catch ex As Exception
        End Try


    End Sub

    Private Sub XpGradientPanel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Pushes pending grid edits into the bound rows first, so the loop overwrites current
        ' values. An assignment that fails is skipped for that row only.
        Me.GridEX5.UpdateData()
        For Each dr As DataRow In ds.Tables("pers").Rows
            Try
                dr("noapp") = TextBox3.Text
            Catch ex As Exception

            End Try

            Try

            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same pattern as Button7, but it copies TextBox2 into bookapp on every row.
        Me.GridEX5.UpdateData()
        For Each dr As DataRow In ds.Tables("pers").Rows
            Try
                dr("bookapp") = TextBox2.Text
            Catch ex As Exception

            End Try

            Try

            Catch ex As Exception

            End Try
        Next

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.GridEX5.UpdateData()
        For Each dr As DataRow In ds.Tables("pers").Rows
            Try
                ' dateapp is set on every row, while bookapp and noapp change only when their
                ' boxes are non-blank. Then the panel that the column button opened is hidden.
                dr("dateapp") = CalendarCombo3.Value
            Catch ex As Exception

            End Try
            If TextBox2.Text.Trim <> "" Then
                dr("bookapp") = TextBox2.Text
            End If
            If TextBox3.Text.Trim <> "" Then
                dr("noapp") = TextBox3.Text
            End If

        Next
        PictureBox1.Visible = False
        GroupBox2.Visible = False

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Each row gets its own transaction, so a failure partway through leaves the earlier rows
        ' committed. Text values have their apostrophes doubled, and dateapp goes through
        ' ConvertDate.
        Me.GridEX5.UpdateData()
        cExecute = New connExecute
        For Each dr As DataRow In ds.Tables("pers").Rows
            cExecute.BeginTransaction()
            ' The WHERE clause uses the Original patern_id and personid, so the row is found by
            ' the key values as they were loaded, even if the grid edited them.
            Dim sqlUpdate As String = "update TN_TrainPerson  set noapp = '" & Replace(dr("noapp", DataRowVersion.Current) & "", "'", "''") & "' ,bookapp =  '" & Replace(dr("bookapp", DataRowVersion.Current) & "", "'", "''") & "',dateapp =  '" & ConvertDate(dr("dateapp", DataRowVersion.Current)) & "'  " & "  Where Patern_ID= " & dr("patern_id", DataRowVersion.Original) & " and PersonID =  " & dr("personid", DataRowVersion.Original) & ""
            cExecute.sqlStr = sqlUpdate
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()

        Next
        MessageBox.Show("บันทึกเสร็จเรียบร้อย", "ข้อความ", MessageBoxButtons.OK)

    End Sub
    ''' <summary>
    ''' Loads people whose noapp is not empty across a two-year window: for a picked year Y, rows
    ''' with patern_date years Y through Y+1. This replaces the "pers" table that GridEX5 shows and
    ''' records its size in ttt3.
    ''' </summary>
    Private Sub newtt22()
        tf1 = CalendarCombo4.Value.Year
        tf1 += 1
        sql = " SELECT  distinct     TN_TrainPerson.personid  ,PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, PNT_Person.FnameE, PNT_Person.LnameE FROM         TN_TrainPerson RIGHT OUTER JOIN                      TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID LEFT OUTER JOIN                      PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID where  TN_TrainPerson.tmp_status = 1 and datepart(year , patern_date) >= '" & CalendarCombo4.Value.Year & "' and datepart(year , patern_date) <= '" & tf1 & "' and TN_TrainPerson.noapp is not null and TN_TrainPerson.noapp <> '' and  TN_Patern__Course.companyid = " & CompanyID & " "
        Try
            ds.Tables("pers").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "pers")
        ttt3 = ds.Tables("pers").Rows.Count

    End Sub


    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        PictureBox1.Visible = False
        GroupBox2.Visible = False

    End Sub

    ''' <summary>
    ''' Any column button opens the GroupBox2/PictureBox1 panel, which Button2 or Button5 then
    ''' closes.
    ''' </summary>
    Private Sub GridEX5_ColumnButtonClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GridEX5.ColumnButtonClick
        GroupBox2.Visible = True
        PictureBox1.Visible = True
    End Sub

    Private Sub GridEX5_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX5.FormattingRow

    End Sub


End Class
