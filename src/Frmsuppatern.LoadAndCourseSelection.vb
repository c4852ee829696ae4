Imports System.Data.SqlClient
Imports System.net
Imports System
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    Private Sub patenrsub()
        tf1 = ccmYear1.Value.Year
        tf1 = tf1 + 1


        Select Case mccSelect.Value
            Case "มกราคม", "January"
                h1 = 1
            Case "กุมภาพันธ์", "February"
                h1 = 2
            Case "มีนาคม", "March"
                h1 = 3
            Case "เมษายน", "April"
                h1 = 4
            Case "พฤษภาคม", "May"
                h1 = 5
            Case "มิถุนายน", "June"
                h1 = 6
            Case "กรกฎาคม", "July"
                h1 = 7
            Case "สิงหาคม", "August"
                h1 = 8
            Case "กันยายน", "September"
                h1 = 9
            Case "ตุลาคม", "October"
                h1 = 10
            Case "พฤศจิกายน", "November"
                h1 = 11
            Case "ธันวาคม", "December"
                h1 = 12
        End Select

        Select Case MultiColumnCombo1.Value
            Case "มกราคม", "January"
                h2 = 1
            Case "กุมภาพันธ์", "February"
                h2 = 2
            Case "มีนาคม", "March"
                h2 = 3
            Case "เมษายน", "April"
                h2 = 4
            Case "พฤษภาคม", "May"
                h2 = 5
            Case "มิถุนายน", "June"
                h2 = 6
            Case "กรกฎาคม", "July"
                h2 = 7
            Case "สิงหาคม", "August"
                h2 = 8
            Case "กันยายน", "September"
                h2 = 9
            Case "ตุลาคม", "October"
                h2 = 10
            Case "พฤศจิกายน", "November"
                h2 = 11
            Case "ธันวาคม", "December"
                h2 = 12
        End Select

        If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then
            If GraidstrToTal = "" Then
                sql = "select Patern_Name, count(*),sum(Patern_Hour) as dd ,pergg,'' as d1,convert(datetime,'2010-01-01') as d2,convert(datetime,'2010-01-01') as d3 from TN_Patern__Course " & _
               " where datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "'" & _
               " and datepart(year , patern_date) = '" & ccmYear1.Value.Year & "'  " & _
               " group by Patern_Name ,CompanyID,pergg ,ftfy2 having count(*) > 1 and CompanyID = " & CompanyID & _
               " and ftfy2 = 0 "
            Else
                sql = "select Patern_Name, count(*),sum(Patern_Hour) as dd ,pergg,'' as d1,convert(datetime,'2010-01-01') as d2,convert(datetime,'2010-01-01') as d3  from TN_Patern__Course" & _
              " where datepart(month , patern_date) >= '" & h1 & "'" & _
              "and datepart(month , patern_date) <='" & h2 & "' " & _
              "and datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  Patern_Name not in ('" & GraidstrToTal & "') " & _
              " group by   Patern_Name ,CompanyID,pergg,ftfy1,ftfy2  having count(*) > 1 and CompanyID = " & CompanyID & _
              " and ftfy2 = 0 and ftfy1 = 0 "
            End If
        Else
            If GraidstrToTal = "" Then
                sql = "select Patern_Name, count(*),sum(Patern_Hour) as dd ,pergg,'' as d1,convert(datetime,'2010-01-01') as d2,convert(datetime,'2010-01-01') as d3  from TN_Patern__Course " & _
             " where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "'  " & _
             " group by  Patern_Name ,CompanyID,pergg  having count(*) > 1 and CompanyID = " & CompanyID & " "
            Else
                sql = "select Patern_Name, count(*),sum(Patern_Hour) as dd ,pergg,'' as d1,convert(datetime,'2010-01-01') as d2,convert(datetime,'2010-01-01') as d3  from TN_Patern__Course" & _
            " where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and  Patern_Name not in ('" & GraidstrToTal & "') " & _
            " group by Patern_Name ,CompanyID,pergg,ftfy1,ftfy2  having count(*) > 1 and CompanyID = " & CompanyID & _
            " and ftfy2 = 0 and ftfy1 = 0 "
            End If
        End If

        Try
            ds.Tables("chkname1").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "chkname1")
        Dim r0 As DataRow
        For Each r0 In ds.Tables("chkname1").Rows

            sql = "select * from TN_Patern__Course where patern_name  = '" & r0("patern_name").Replace("'", "''") & "' AND datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' and CompanyID = " & CompanyID & " "

            Try
                ds.Tables("test1").Clear()
            Catch ex As Exception
            End Try
            da.GetDataset(ds, sql, "test1")
            Dim r1 As DataRow
            For Each r1 In ds.Tables("test1").Rows
                r0("d2") = r1("Patern_date")
                r0("d3") = r1("Patern_end")
                r0("d1") = r1("Patern_n")
            Next
        Next
        GridEX1.DataSource = ds.Tables("chkname1")
    End Sub

    Private Sub gridperson()
        Dim TableMain1 As DataTable
        Dim sumrowd, sumrowd1 As Integer

        sumrowd = GridEX1.RowCount()

        TableMain1 = GridEX1.DataSource

        Try

            GridEX1.MoveFirst()

            Dim r As DataRow
            For Each r In TableMain1.Rows

                sql = "select  distinct personid , sum(patern_hour) as ss ,patern_name " & _
                "FROM TN_TrainPerson INNER JOIN TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & _
                " where TN_Patern__Course.companyid = " & CompanyID & "    group by   Personid , tmp_status, patern_name        having(sum(Patern_Hour) >= 6 And TN_TrainPerson.tmp_status = 1 and  patern_name = '" & r("patern_name").Replace("'", "''") & "' )"

                Try
                    ds.Tables("per111").Clear()
                Catch ex As Exception
                End Try
                da.GetDataset(ds, sql, "per111")
                sumrowd1 = ds.Tables("per111").Rows.Count
                r("pergg") = sumrowd1
                GridEX1.MoveNext()
            Next
            GridEX1.UpdateData()
        Catch ex As Exception
        End Try
    End Sub



    Private Sub Frmsuppatern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cExecute = New connExecute
        Try
            cmdsqlStr = " CREATE TABLE [Tn_ftfy1text](" & _
        vbTab & "[TT1] [varchar](200) NULL," & _
        vbTab & "[t1] [nvarchar](200) NULL," & _
        vbTab & "[t2] [nvarchar](200) NULL," & _
        vbTab & "[t3] [nvarchar](200) NULL," & _
        vbTab & "[t4] [nvarchar](200) NULL," & _
        vbTab & "[t5] [nvarchar](200) NULL," & _
        vbTab & "[t6] [nvarchar](200) NULL," & _
        vbTab & "[t7] [nvarchar](200) NULL," & _
        vbTab & "[t8] [nvarchar](200) NULL," & _
        vbTab & "[t9] [nvarchar](200) NULL," & _
        vbTab & "[t10] [nvarchar](200) NULL" & _
        ") ON [PRIMARY]"
            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()

            cExecute.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        ftfy1text()

        ccmYear1.Value = Now
        CalendarCombo1.Value = Now
        If CalendarCombo2.Value = DateTime.MinValue Then
            CalendarCombo2.Value = Now
        End If
        CalendarCombo3.Value = Now
        getgrid2()
        gridcount()
        patenrsub()
        gridperson()
        getpo()
        locktool()
        counttotal()
        getmccselect()
        b1 = "S"
        If Ck_TypeProgram_Eco = 2 Then
            Button4.Enabled = True
            person1()
            person2()
            person3()
            Button2.Visible = False

            personaa()
            person33()

            Button12.Enabled = True
            companyadd222()
            RadioButton1.Checked = True
        End If

        LoadText()
    End Sub

    Private Sub getgrid2()

        tf1 = ccmYear1.Value.Year
        tf1 = tf1 + 1

        Select Case mccSelect.Value
            Case "มกราคม", "January"
                h1 = 1
            Case "กุมภาพันธ์", "February"
                h1 = 2
            Case "มีนาคม", "March"
                h1 = 3
            Case "เมษายน", "April"
                h1 = 4
            Case "พฤษภาคม", "May"
                h1 = 5
            Case "มิถุนายน", "June"
                h1 = 6
            Case "กรกฎาคม", "July"
                h1 = 7
            Case "สิงหาคม", "August"
                h1 = 8
            Case "กันยายน", "September"
                h1 = 9
            Case "ตุลาคม", "October"
                h1 = 10
            Case "พฤศจิกายน", "November"
                h1 = 11
            Case "ธันวาคม", "December"
                h1 = 12
        End Select

        Select Case MultiColumnCombo1.Value
            Case "มกราคม", "January"
                h2 = 1
            Case "กุมภาพันธ์", "February"
                h2 = 2
            Case "มีนาคม", "March"
                h2 = 3
            Case "เมษายน", "April"
                h2 = 4
            Case "พฤษภาคม", "May"
                h2 = 5
            Case "มิถุนายน", "June"
                h2 = 6
            Case "กรกฎาคม", "July"
                h2 = 7
            Case "สิงหาคม", "August"
                h2 = 8
            Case "กันยายน", "September"
                h2 = 9
            Case "ตุลาคม", "October"
                h2 = 10
            Case "พฤศจิกายน", "November"
                h2 = 11
            Case "ธันวาคม", "December"
                h2 = 12
        End Select

        If mccSelect.Text <> "" And MultiColumnCombo1.Text <> "" Then
            sql = "select Patern_Name, count(*),sum(Patern_Hour) as dd ,pergg,ftfy1 ,ftfy2  from TN_Patern__Course" & _
             " where datepart(month , patern_date) >= '" & h1 & "'and datepart(month , patern_date) <='" & h2 & "'" & _
             " and datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' " & _
             " group by  Patern_Name ,CompanyID,pergg,ftfy1 ,ftfy2 ,f12  having count(*) > 1 and CompanyID = " & CompanyID & _
             " and f12= 2 "
        Else
            sql = "select Patern_Name, count(*),sum(Patern_Hour) as dd ,pergg,ftfy1 ,ftfy2  from TN_Patern__Course" & _
            " where datepart(year , patern_date) = '" & ccmYear1.Value.Year & "' " & _
            " group by  Patern_Name ,CompanyID,pergg,ftfy1 ,ftfy2 ,f12  having count(*) > 1 and CompanyID = " & CompanyID & _
            " and f12= 2 "
        End If

        Try
            ds.Tables("Grid4").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Grid4")
        GridEX2.DataSource = ds.Tables("Grid4")

    End Sub

    Sub LoadText()

        Try

            Dim fs As New FileStream(System.Windows.Forms.Application.StartupPath _
              & "\TmpFileTime\ฝยฝป1.txt", FileMode.Open, FileAccess.ReadWrite)
            Dim reader As New StreamReader(fs)
            TextBox9.Text = reader.ReadLine()
            TextBox28.Text = reader.ReadLine()
            TextBox21.Text = reader.ReadLine()
            TextBox20.Text = reader.ReadLine()
            TextBox22.Text = reader.ReadLine()
            TextBox23.Text = reader.ReadLine()
            TextBox24.Text = reader.ReadLine()

            MultiColumnCombo3.Text = reader.ReadLine()
            reader.Close()
            fs.Close()
        Catch ex As System.Exception
        End Try

    End Sub
    Sub SaveText()

        Try
            MkDir(System.Windows.Forms.Application.StartupPath + "\TmpFileTime")
        Catch e As System.Exception
        End Try
        Dim fs As New FileStream(System.Windows.Forms.Application.StartupPath _
           & "\TmpFileTime\ฝยฝป1.txt", FileMode.Create, FileAccess.ReadWrite, FileShare.Read)
        Dim writer As New StreamWriter(fs)
        writer.WriteLine(TextBox9.Text)
        writer.WriteLine(TextBox28.Text)
        writer.WriteLine(TextBox21.Text)
        writer.WriteLine(TextBox20.Text)
        writer.WriteLine(TextBox22.Text)
        writer.WriteLine(TextBox23.Text)
        writer.WriteLine(TextBox24.Text)
        writer.WriteLine(MultiColumnCombo3.Text)
        writer.Close()
        fs.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click

        Dim sumrowd As Integer
        Dim TableMain1 As DataTable

        sumrowd = GridEX1.RowCount()
        TableMain1 = GridEX1.DataSource

        Try
            dt_temp = Trim(GridEX1.GetValue(0) & "")
            dt_temp1 = Trim(GridEX1.GetValue(1) & "")
            dt_temp4 = Trim(GridEX1.GetValue(2) & "")
        Catch ex As System.Exception
        End Try
        If dt_temp1 = "" Then
        Else
        End If

        Dim da1Row As DataRow

        da1Row = ds.Tables("Grid4").NewRow

        If dt_temp = "" Then
            da1Row("Patern_Name") = System.DBNull.Value
        Else
            da1Row("Patern_Name") = dt_temp
        End If
        ds.Tables("Grid4").Rows.Add(da1Row)
        GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        GridEX1.Delete()
        GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
        GridEX2.Refetch()
    End Sub
    Private Sub locktool()
        TextBox8.Enabled = False
        CalendarCombo1.Enabled = False
        CalendarCombo3.Enabled = False

    End Sub
    Private Sub unlocktool()
        TextBox8.Enabled = True
        CalendarCombo1.Enabled = True
        CalendarCombo3.Enabled = True

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If GridEX1.RowCount = 0 Then
            Exit Sub
        End If

        Dim sumrowd As Integer
        Dim TableMain1 As DataTable
        Dim da1Row As DataRow


        sumrowd = GridEX1.RowCount
        TableMain1 = GridEX1.DataSource

        Dim r As DataRow
        For Each r In TableMain1.Rows
            If r.RowState <> DataRowState.Deleted Then
                da1Row = ds.Tables("Grid4").NewRow

                da1Row("Patern_Name") = r("Patern_Name")
                ds.Tables("Grid4").Rows.Add(da1Row)
            End If
        Next
        GridEX1.Refetch()
        TableMain1.Clear()
    End Sub



End Class
