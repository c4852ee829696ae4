''' <summary>
''' Training history by employee: the course runs one employee is in (TN_TrainPerson with
''' TN_Patern__Course and TN_Course) and, on TabPage2, the courses planned for him or her
''' (TN_TrainPersonAllow). The employee is keyed in by code (Enter) or picked with FrmsearchT/FrmSearch.
''' </summary>
Public Class FrmEmployee
    Dim ds As New DataSet
    Dim da As New Mydata(adoConn, "")

    Private Sub FrmEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LangRe = "E" Then
            GridEX1.RootTable.Columns("Tmp_PassName").DataMember = "Tmp_PassNamee"
            App.SetCtrl(Me, GroupBox1, GroupBox4, TabPage1, TabPage2, XpGradientPanel1)
        End If
    End Sub

    ''' <summary>Enter in the code box finds the employee of this company with that code.</summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        cExecute = New connExecute
        cExecute.sqlStr = "select PersonID from PNT_Person where PersonCode = ? and CompanyID = ?"
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NV", Trim(TextBox1.Text))
        cExecute.sqlParameter_Value("@p2", "I", CompanyID)
        Dim id As String = cExecute.ExecuteScalar()
        If id = "" Then
            App.msgBoxNew.msgSearchNotFound()
        Else
            F_Search(id)
        End If
    End Sub

    ''' <summary>The picker lists working employees, or only those who resigned when CheckBox1 is checked.</summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If CheckBox1.Checked Then
            SearchForm = "PersonResign"
        Else
            SearchForm = "Person"
        End If
        If LangRe = "E" Then
            Dim f As New FrmSearch
            f.frm_Find = Me
            f.ShowDialog()
        Else
            Dim f As New FrmsearchT
            f.frm_Find = Me
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>Shows the employee with this PersonID and his or her history and plan.</summary>
    Sub F_Search(ByVal ID As Object)
        Dim pid As Integer = CInt(Val(ID & ""))
        sql = "select PersonID, PersonCode, FnameT, LnameT, FnameE, LnameE from PNT_Person where PersonID = " & pid
        Try
            ds.Tables("Person").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Person")
        If ds.Tables("Person").Rows.Count = 0 Then Exit Sub
        Dim dr As DataRow = ds.Tables("Person").Rows(0)
        TextBox1.Text = dr("PersonCode") & ""
        If LangRe = "E" Then
            Label2.Text = dr("FnameE") & "  " & dr("LnameE")
        Else
            Label2.Text = dr("FnameT") & "  " & dr("LnameT")
        End If

        sql = "SELECT TN_Patern__Course.Patern_Code, TN_Course.Course_Name, TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N, " & _
              " TN_Patern__Course.Patern_Date, TN_Patern__Course.Patern_End, TN_Patern__Course.Patern_Hour, TN_TrainPerson.Tmp_status, " & _
              " TN_TrainPerson.PersonTrain_Point, TN_TrainPerson.PersonTrain_Grade, TN_Tmppass.Tmp_PassName, TN_Tmppass.Tmp_PassNamee " & _
              " FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & _
              " LEFT OUTER JOIN TN_Course ON TN_Patern__Course.Course_ID = TN_Course.Course_ID " & _
              " LEFT OUTER JOIN TN_Tmppass ON TN_TrainPerson.Tmp_PersonID = TN_Tmppass.Tmp_PersonID " & _
              " WHERE TN_TrainPerson.PersonID = " & pid & " ORDER BY TN_Patern__Course.Patern_Date"
        Try
            ds.Tables("History").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "History")
        GridEX1.DataSource = ds.Tables("History")
        Label5.Text = ds.Tables("History").Rows.Count
        Label7.Text = ds.Tables("History").Compute("Sum(Patern_Hour)", "") & ""

        sql = "SELECT TN_Course.Course_Name, TN_TrainPersonAllow.Year, TN_TrainPersonAllow.Mounth FROM TN_TrainPersonAllow " & _
              " LEFT OUTER JOIN TN_Course ON TN_TrainPersonAllow.Course_ID = TN_Course.Course_ID WHERE TN_TrainPersonAllow.PersonID = " & pid & _
              " ORDER BY TN_TrainPersonAllow.Year"
        Try
            ds.Tables("Plan").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Plan")
        GridEX2.DataSource = ds.Tables("Plan")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As New frmPrintGrex
        f.Ojb = GridEX1
        f.HStr_ = TextBox1.Text & "  " & Label2.Text
        f.Show_()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
