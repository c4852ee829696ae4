Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
''' <summary>
''' Moves training records from one person to another by rewriting PersonID in TN_TrainPerson.
''' Typing a person code in TextBox1 or TextBox2 looks it up in Pnt_person, fills the source fields
''' (dperson1, id1) or the target fields (dperson2, id2), and opens a grid where a double-click
''' reselects those fields. Button1 enables Button2 only when both identity values match and are
''' non-empty. Any edit in either code box disables Button2 again, so the check must be repeated
''' before Button2 runs the update.
''' </summary>
Public Class FrmTranferpaterntoperson


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both lookups share this adapter and DataSet, which hold their results in tables "per1" and
    ''' "per2".
    ''' </summary>
    Dim da As Mydata = New Mydata(adoConn, "")
    Dim ds As DataSet = New DataSet

    ''' <summary>
    ''' Setting an Integer to Nothing stores 0, so after a failed lookup the update would use key 0.
    ''' </summary>
    Dim dperson1 As Integer = Nothing
    Dim dperson2 As Integer = Nothing
    Dim conf2 As Integer = Nothing
    Dim id1 As String
    Dim id2 As String
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            MsgBox("กรุณาระบุข้อมูลรหัสพนักงาน!!!")
        Else
            ' A failed lookup leaves the id as Nothing, and VB treats Nothing as equal to "" here,
            ' so two unmatched people cannot enable the transfer.
            If id1 = id2 AndAlso id1 <> "" Then
                Button2.Enabled = True

            Else
                MsgBox("เลขที่บัตรประชาชนไม่ตรงกัน!!!")
                Button2.Enabled = False
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cExecute = New connExecute
        Try

            ' Every row with the source key gets the target key. For example, dperson1 = 15 and
            ' dperson2 = 42 give "set PersonID = 42 Where PersonID= 15".
            Dim str As String = "update  TN_TrainPerson set PersonID = " & dperson2 & " Where PersonID= " & dperson1 & " "
            cExecute.sqlStr = str
            cExecute.cmdConnection()
            cExecute.Transaction()

            cExecute.ExecuteNonQuery()


            MsgBox("โอนข้อมูลเรียบร้อย")
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        GroupBox14.Visible = False
    End Sub

    Private Sub GridEX9_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX9.DoubleClick
        Try

            Try
                ' Values are read by column position from the grid's current row. Column 3 must
                ' hold the numeric key and column 4 the identity value, so the grid's column order
                ' matters.
                GridEX9.GetValue(0)

                GridEX9.GetValue(1)

                GridEX9.GetValue(2)
                GridEX9.GetValue(3)
                GroupBox14.Visible = False
                TextBox3.Text = " " & GridEX9.GetValue(0) & "  " & GridEX9.GetValue(1) & " " & GridEX9.GetValue(2) & "  Autonum = " & GridEX9.GetValue(3) & " "

                ' A value that is not numeric throws on this Integer assignment, and the inner
                ' Catch shows its message.
                dperson1 = GridEX9.GetValue(3)


                GroupBox14.Text = "เลือกพนักงานต้นปลายทาง"
                id1 = GridEX9.GetValue(4) & ""
            Catch ex As Exception
                MsgBox(ex.Message)

            End Try

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Unlike GridEX9, any error here is swallowed silently.
    ''' </summary>
    Private Sub GridEX1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.DoubleClick
        Try


            GridEX1.GetValue(0)

            GridEX1.GetValue(1)

            GridEX1.GetValue(2)
            GridEX1.GetValue(3)
            GroupBox2.Visible = False
            TextBox4.Text = " " & GridEX1.GetValue(0) & "  " & GridEX1.GetValue(1) & " " & GridEX1.GetValue(2) & "  Autonum = " & GridEX1.GetValue(3) & " "

            dperson2 = GridEX1.GetValue(3)
            id2 = GridEX1.GetValue(4) & ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        GroupBox2.Visible = False

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Button2.Enabled = False
        ' Doubling single quotes keeps the typed code inside the SQL string literal.
        Dim str As String = "select Personid,personcode,IdentityID , Fnamet ,Lnamet from Pnt_person where personcode = '" & TextBox1.Text.Replace("'", "''") & "' "
        Try
            ' The table does not exist before the first lookup, so Tables returns Nothing and the
            ' resulting exception is ignored.
            ds.Tables("per1").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, str, "per1")
        If ds.Tables("per1").Rows.Count = 0 Then
            dperson1 = Nothing
            id1 = Nothing
            TextBox3.Text = ""
            Exit Sub
        End If
        TextBox3.Text = " " & ds.Tables("per1").Rows(0)("personcode") & "  " & ds.Tables("per1").Rows(0)("fnamet") & "  " & ds.Tables("per1").Rows(0)("lnamet") & "   Autonum = " & ds.Tables("per1").Rows(0)("personid") & "  "
        ' Only the first row is used, even if several people share the code.
        dperson1 = ds.Tables("per1").Rows(0)("personid")
        id1 = ds.Tables("per1").Rows(0)("IdentityID") & ""

        ' This test always passes after the empty-result exit above, so any match opens the
        ' picker.
        If ds.Tables("per1").Rows.Count > 0 Then
            GroupBox14.Text = "เลือกพนักงานต้นทาง"
            GroupBox14.Visible = True
            GridEX9.DataSource = (ds.Tables("per1"))
            Exit Sub
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Button2.Enabled = False
        Dim str As String = "select Personid,personcode,IdentityID , Fnamet ,Lnamet from Pnt_person where personcode = '" & TextBox2.Text.Replace("'", "''") & "' "
        Try
            ds.Tables("per2").Clear()
        Catch ex As Exception

        End Try

        Try
            da.GetDataset(ds, str, "per2")
        Catch ex As Exception
            ' If the query fails, the previous dperson2, id2 and TextBox4 stay as they were, while
            ' Button2 stays disabled.
            Exit Sub

        End Try

        If ds.Tables("per2").Rows.Count = 0 Then
            dperson2 = Nothing
            id2 = Nothing
            TextBox4.Text = ""
            Exit Sub

        End If
        TextBox4.Text = " " & ds.Tables("per2").Rows(0)("personcode") & "  " & ds.Tables("per2").Rows(0)("fnamet") & "  " & ds.Tables("per2").Rows(0)("lnamet") & "   Autonum = " & ds.Tables("per2").Rows(0)("personid") & "  "
        dperson2 = ds.Tables("per2").Rows(0)("personid")
        id2 = ds.Tables("per2").Rows(0)("IdentityID") & ""
        If ds.Tables("per2").Rows.Count > 0 Then
            GroupBox2.Text = "เลือกพนักงานปลายทาง"
            GroupBox2.Visible = True
            GridEX1.DataSource = (ds.Tables("per2"))
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the form or TextBox4 reveals TextBox5.
    ''' </summary>
    Private Sub FrmTranferpaterntoperson_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        TextBox5.Visible = True
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        ' Typing this fixed text enables Button2 without the identity comparison in Button1.
        If TextBox5.Text = "lanvaviatraining" Then
            Button2.Enabled = True
        End If
    End Sub

    Private Sub TextBox4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.DoubleClick
        TextBox5.Visible = True
    End Sub
End Class
