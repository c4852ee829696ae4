''' <summary>
''' Course runs planned for each position (TN_Planposition: PositionID, Patern_ID, CompanyID), which Form1
''' offers when courses are assigned to an employee and the Rptplanposi report lists. Opened by FrmMain's
''' tools menu as an MDI child.
''' </summary>
Public Class FrmAddTraining

    Dim da As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim sqlp As String

    Private Sub FrmAddTraining_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        da.GetDataset(ds, "select * from PNM_Position order by PositionNameT", "PNM_Position")
        MultiColumnCombo1.DataSource = ds.Tables("PNM_Position")
        If LangRe = "E" Then
            Me.Text = "Training need for Position"
            GroupBox1.Text = "General" : Label1.Text = "Position" : GroupBox2.Text = "Open courses"
            GroupBox3.Text = "Courses for the position" : Button1.Text = "Save" : Button2.Text = "Exit"
            MultiColumnCombo1.DisplayMember = "PositionNameE"
            For Each g As Janus.Windows.GridEX.GridEX In {GridEX1, GridEX2}
                g.RootTable.Columns("Column1").Caption = "Course"
                g.RootTable.Columns("Column2").Caption = "No."
                g.RootTable.Columns("Column3").Caption = "Date"
            Next
        End If
        getdata()
    End Sub

    ''' <summary>The company's open runs, and the runs already planned for a position.</summary>
    Private Sub getdata()
        sqlp = "select Patern_ID, Patern_Name, Patern_N, Patern_Date from TN_Patern__Course where CompanyID = " & CompanyID & " and Trainstatus = 0"
        Try
            ds.Tables("runs").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sqlp, "runs")
        sqlp = "select TN_Planposition.*, TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N, TN_Patern__Course.Patern_Date from TN_Planposition " & _
               "inner join TN_Patern__Course on TN_Planposition.Patern_ID = TN_Patern__Course.Patern_ID where TN_Planposition.CompanyID = " & CompanyID
        Try
            ds.Tables("planpos").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sqlp, "planpos")
        showposition()
    End Sub

    Private Sub MultiColumnCombo1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.ValueChanged
        showposition()
    End Sub

    ''' <summary>The runs of the chosen position on the right, and the open runs not yet among them on the left.</summary>
    Private Sub showposition()
        GridEX2.DataSource = New DataView(ds.Tables("planpos"), "PositionID = " & Val(MultiColumnCombo1.Value & ""), "Patern_Name", DataViewRowState.CurrentRows)
        Dim f As String = "Patern_ID not in (0"
        For Each r As DataRowView In CType(GridEX2.DataSource, DataView)
            f &= "," & r("Patern_ID")
        Next
        GridEX1.DataSource = New DataView(ds.Tables("runs"), f & ")", "Patern_Name", DataViewRowState.CurrentRows)
    End Sub

    Private Sub addrun(ByVal e As DataRowView)
        Dim r As DataRow = ds.Tables("planpos").NewRow
        r("PositionID") = MultiColumnCombo1.Value
        r("CompanyID") = CompanyID
        For Each c As String In {"Patern_ID", "Patern_Name", "Patern_N", "Patern_Date"}
            r(c) = e(c)
        Next
        ds.Tables("planpos").Rows.Add(r)
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If MultiColumnCombo1.Text = "" OrElse GridEX1.RowCount = 0 Then Exit Sub
        For Each r As DataRowView In CType(GridEX1.DataSource, DataView)
            If r("Patern_ID") = GridEX1.GetValue("Column4") Then addrun(r) : Exit For
        Next
        showposition()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MultiColumnCombo1.Text = "" Then Exit Sub
        For Each r As DataRowView In CType(GridEX1.DataSource, DataView)
            addrun(r)
        Next
        showposition()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If GridEX2.RowCount = 0 Then Exit Sub
        For Each r As DataRowView In CType(GridEX2.DataSource, DataView)
            If r("Patern_ID") = GridEX2.GetValue("Column4") Then r.Row.Delete() : Exit For
        Next
        showposition()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim rows As New List(Of DataRow)
        For Each r As DataRowView In CType(GridEX2.DataSource, DataView)
            rows.Add(r.Row)
        Next
        For Each r As DataRow In rows
            r.Delete()
        Next
        showposition()
    End Sub

    ''' <summary>Writes the runs added to and removed from the positions; refused until a position is chosen.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MultiColumnCombo1.Text = "" Then
            App.msgBoxNew.msgPositionChk()
            Exit Sub
        End If
        Dim c As New connExecute
        For Each r As DataRow In ds.Tables("planpos").Rows
            If r.RowState = DataRowState.Added Then
                c.sqlStr = "insert into TN_Planposition (PositionID, Patern_ID, CompanyID) values (?, ?, ?)"
                c.cmdConnection()
                c.sqlParameter_Value("@p1", "NM", CDec(r("PositionID")))
                c.sqlParameter_Value("@p2", "NM", CDec(r("Patern_ID")))
                c.sqlParameter_Value("@p3", "NM", CDec(CompanyID))
                c.ExecuteNonQuery()
            ElseIf r.RowState = DataRowState.Deleted Then
                c.sqlStr = "delete from TN_Planposition where planposiid = ?"
                c.cmdConnection()
                c.sqlParameter_Value("@p1", "NM", CDec(r("planposiid", DataRowVersion.Original)))
                c.ExecuteNonQuery()
            End If
        Next
        App.msgBoxNew.msgSaveComplete()
        getdata()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
