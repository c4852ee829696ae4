' Checks ADM_Program for two procode rows, TNW and TRRE, and enables each button only while its
' row is missing. Button1 inserts the TNW row and Button3 inserts the TRRE row, and each disables
' its own button after a successful insert. Because the check and the inserts use the same table,
' the buttons load disabled once their rows exist.
Imports iAnywhere.Data.AsaClient
Public Class FrmWebcode
    ''' <summary>
    ''' Both lookups reuse this one DataSet through a single "conf" table.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New Mydata(adoConn, "")
    Dim st1 As String
    Dim st2 As String
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub getcheckconfig()
        Dim ff, ff2 As String
        ff = "TNW"
        ff2 = "TRRE"
        sql = "select * from ADM_Program where procode = '" & ff & "' "
        Try
            ' On the first call the "conf" table does not exist yet, so Clear throws; the
            ' exception is swallowed so the fill below can create the table.
            ds.Tables("conf").Clear()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "conf")
        ' No matching row means the option is not configured yet, so its insert button is offered.
        If ds.Tables("conf").Rows.Count = 0 Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
        '**********************************
        sql = "select * from ADM_Program where procode = '" & ff2 & "' "
        Try
            ' Clearing here keeps rows left over from the TNW lookup out of this count.
            ds.Tables("conf").Clear()
        Catch ex As Exception

        End Try


        da.GetDataset(ds, sql, "conf")
        If ds.Tables("conf").Rows.Count = 0 Then
            Button3.Enabled = True
        Else
            Button3.Enabled = False
        End If

    End Sub
    Private Sub FrmWebcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call getcheckconfig()
        If LangRe = "E" Then
            App.SetCtrl(Me, GroupBox1)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cExecute = New connExecute
        st1 = "ฝึกอบรมผ่านWEB"
        st2 = "TNW"

        ' The placeholders are positional, so the two parameter calls must stay in procode,
        ' ProName order.
        sqlStr = " insert into ADM_Program ( procode,ProName)   values (?,?)"
        cExecute.sqlStr = sqlStr
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NV", "" & st2 & "")
        cExecute.sqlParameter_Value("@p2", "NV", "" & st1 & "")

        Try
            cExecute.ExecuteNonQuery()
            App.msgBoxNew.msgSaveComplete()
            ' On failure the button stays enabled, so the user can retry.
            Button1.Enabled = False
        Catch ex As Exception
            If LangRe = "E" Then
                MsgBox("Can not config data")
            Else
                MsgBox("ไม่สามารถตั้งค่าได้")
            End If
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        cExecute = New connExecute
        st1 = "ใช้ Trainingได้เฉพาะ เมนูรายงาน"
        st2 = "TRRE"

        sqlStr = " insert into ADM_Program ( procode,ProName)   values (?,?)"
        cExecute.sqlStr = sqlStr
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NV", "" & st2 & "")
        cExecute.sqlParameter_Value("@p2", "NV", "" & st1 & "")

        Try
            cExecute.ExecuteNonQuery()
            App.msgBoxNew.msgSaveComplete()
            ' Disabling the button stops a second insert of TRRE from this form.
            Button3.Enabled = False
        Catch ex As Exception
            If LangRe = "E" Then
                MsgBox("Can not config data")
            Else
                MsgBox("ไม่สามารถตั้งค่าได้")
            End If
        End Try
    End Sub
End Class
