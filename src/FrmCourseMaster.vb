''' <summary>
''' Lets the user pick a course group in MultiColumnCombo2 and edit, in GridEX2, that group's
''' courses for the current company. Each grid edit is written back to TN_Course at once and the
''' grid is reloaded. A newly added row is tied to the current company and group after it is saved.
''' Deletion is refused for course ID 1 and for any course listed in TN_Patern__Course.
''' </summary>
Public Class FrmCourseMaster
    Dim da As New Mydata(adoConn, "")
    Dim dac As New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim ds1 As New DataSet
    Dim dscombo As New DataSet
    Dim GetMasterData As New GetMasterData
    Private Sub GetData()
        Dim stlSQL As String
        ' The combo value and CompanyID are joined straight into the SQL, so the combo must hold a
        ' group value before this runs.
        stlSQL = "select *  from TN_Course where Group_id = " & MultiColumnCombo2.Value & " and companyid = " & CompanyID & ""
        Try
            ' Reset drops both rows and schema, so the table is rebuilt from the new query instead
            ' of merged with the previous group's rows.
            ds.Reset()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, stlSQL, "TN_Course")
        GridEX2.DataSource = ds.Tables("TN_Course")

    End Sub
    ''' <summary>
    ''' This fills the combo with every TN_GroupCourse row, and GetData reads its selected value to
    ''' choose which courses to load.
    ''' </summary>
    Private Sub GetDatamu()
        Dim stlSQL As String
        stlSQL = "select *  from TN_GroupCourse "
        Try
            ds1.Reset()
        Catch ex As Exception
        End Try

        da.GetDataset(ds1, stlSQL, "TN_GroupCourse")
        MultiColumnCombo2.DataSource = ds1.Tables("TN_GroupCourse")

    End Sub
    Private Sub UpdateData()
        ' On failure a message is shown, but GetData still runs and refills ds from the database,
        ' so the unsaved changes are discarded.
        Try
            da.Update(ds, "TN_Course")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        GetData()
    End Sub

    Private Sub Frmimportant_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LangRe = "E" Then SetCtrl(Me, XpGradientPanel1)
        GetDatamu()
    End Sub

    ''' <summary>
    ''' Save first so the new row gets its Course_ID. The row with the largest Course_ID is then
    ''' taken as that row and, if it has no company yet, tied to the current company and category.
    ''' </summary>
    Private Sub GridEX2_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX2.RecordAdded
        UpdateData()
        sql = "select Max(Course_ID) from TN_Course "
        Dim max As Double

        Try
            ' The table is cleared so the fill leaves exactly one row; otherwise Rows(0) would
            ' still hold an earlier maximum.
            ds1.Tables("MaxID").Clear()
        Catch ex As Exception
        End Try

        da.GetDataset(ds1, sql, "MaxID")
        max = ds1.Tables("MaxID").Rows(0).Item(0)

        Try
            Dim str As String

            cExecute = New connExecute
            ' The "companyid is null" guard only claims an unassigned row; for example, if max is
            ' 57 and that row already has a company, nothing is updated.
            str = "UPDATE  TN_Course  SET " & _
                        " companyid = " & CompanyID & _
                        " , Group_id = " & MultiColumnCombo2.Value & _
                        "     Where  Course_id = " & max & " and companyid is null "
            cExecute.sqlStr = str
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            GetData()

        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try

    End Sub

    Private Sub GridEX2_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX2.RecordUpdated
        ' Every edited record is saved immediately, and the grid is reloaded.
        UpdateData()

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt1 As New DataSet
        Dim dt As New DataSet
        Dim da As New Mydata(adoConn, "")

        Dim i As Integer
        Dim stlSQL As String
        stlSQL = "select Course_ID from  TN_Patern__Course"
        Try
            dt1.Clear()
            dt.Clear()

        Catch ex As Exception

        End Try
        da.GetDataset(dt1, stlSQL, "Check")
        ' The ID is compared as a quoted string; any match means the course is referenced, so it
        ' cannot be deleted.
        Dim dr() As DataRow = dt1.Tables("Check").Select("Course_ID='" & GridEX2.GetValue(0) & "'")
        If dr.Length > 0 Or GridEX2.GetValue(0) = 1 Then
            App.msgBoxNew.msgDataUse()
            Exit Sub
        End If

        setGridEx.DeleteRow(GridEX2)
        GridEX2.UpdateData()
        ' Ending the binding edit commits the deletion into ds before UpdateData sends it to the
        ' database.
        Me.BindingContext(ds, "TN_Course").EndCurrentEdit()
        UpdateData()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dt1 As New DataSet
        Dim dt As New DataSet
        Dim da As New Mydata(adoConn, "")

        Dim i As Integer
        Dim stlSQL As String
        stlSQL = "select course_ID from  TN_Patern__Course"
        Try
            dt1.Clear()
            dt.Clear()

        Catch ex As Exception

        End Try
        da.GetDataset(dt1, stlSQL, "Check")
        ' The same checks as above, but against lowercase course_ID.
        Dim dr() As DataRow = dt1.Tables("Check").Select("course_ID='" & GridEX2.GetValue(0) & "'")
        If dr.Length > 0 Or GridEX2.GetValue(0) = 1 Then
            App.msgBoxNew.msgDataUse()
            Exit Sub
        End If

        setGridEx.DeleteRow(GridEX2)
        GridEX2.UpdateData()
        Me.BindingContext(ds, "TN_Course").EndCurrentEdit()
        UpdateData()

    End Sub

    Private Sub MultiColumnCombo2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo2.ValueChanged
        Try
            ' Exceptions while reloading are swallowed.
            GetData()
        Catch ex As Exception
        End Try

    End Sub
End Class
