''' <summary>
''' FrmST2's constructor with the objects its fields hold, its missing yeraforthaidate and CalEmp, and the buttons
''' that had no code: recount (!!!), calculate, save and load the monthly counts (TN_sTsave), view and print ST 2.
''' </summary>
Partial Public Class FrmST2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        GetMasterData = New GetMasterData
        ds = New DataSet
        ds_find = New DataSet
        dsw = New DataSet
        da = New Mydata(adoConn, "")
        daw = New Mydata(adoConn, "")
        cExecute = New connExecute
        InitializeComponent()
    End Sub

    ''' <summary>Keeps the culture the years print in (th-TH prints Buddhist years) and sets the first month end of the year counttotal11 starts from.</summary>
    Private Sub yeraforthaidate()
        fdae = System.Globalization.CultureInfo.CurrentCulture.Name
        yetotal1 = ccmYear1.Value.Year & "-01-31"
    End Sub

    ''' <summary>The twelve month-end headcounts (TextBox16 to TextBox27) added up.</summary>
    Private Function CalEmp() As Integer
        Dim n As Integer = 0
        For Each t As TextBox In New TextBox() {TextBox16, TextBox17, TextBox18, TextBox19, TextBox20, TextBox21, TextBox22, TextBox23, TextBox24, TextBox25, TextBox26, TextBox27}
            n = n + Val(t.Text)
        Next
        Return n
    End Function

    ''' <summary>"!!!" counts the month ends of the chosen year again.</summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        counttotal11()
    End Sub

    ''' <summary>"คำนวน": the average and the 50% target from the twelve monthly boxes as they stand, as counttotal11 ends.</summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        gth = CalEmp()
        TextBox29.Text = gth / 12
        gth1 = CInt(TextBox29.Text)
        pst22 = gth1
        tt11 = " " & gth & " / 12 = " & CType(Math.Floor(CDec(TextBox29.Text)), Decimal) & ""
        t12 = gth1 / 2
        nv = Math.Floor(CDec(TextBox29.Text) / 2)
        tt22 = " " & gth1 & " x 50 % = " & nv & " "
        If Val(TextBox30.Text) = 0 Then
            cry2.Formulas(189) = "content =  '" & nv & "'   "
        Else
            cry2.Formulas(189) = "content =  '" & TextBox30.Text.Replace("'", "''") & "'   "
        End If
    End Sub

    ''' <summary>"Save": the twelve monthly headcounts of the chosen year into TN_sTsave (one row a year).</summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim c As New connExecute
        Try
            c.BeginTransaction()
            c.sqlStr = "delete from TN_sTsave where Yearst2 = ?"
            c.cmdConnection()
            c.Transaction()
            c.sqlParameter_Value("@p1", "NM", ccmYear1.Value.Year)
            c.ExecuteNonQuery()
            c.sqlStr = "insert into TN_sTsave (Yearst2, m1, m2, m3, m4, m5, m6, m7, m8, m9, m10, m11, m12) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            c.cmdConnection()
            c.Transaction()
            c.sqlParameter_Value("@p1", "NM", ccmYear1.Value.Year)
            Dim i As Integer = 2
            For Each t As TextBox In New TextBox() {TextBox16, TextBox17, TextBox18, TextBox19, TextBox20, TextBox21, TextBox22, TextBox23, TextBox24, TextBox25, TextBox26, TextBox27}
                c.sqlParameter_Value("@p" & i, "NM", Val(t.Text))
                i = i + 1
            Next
            c.ExecuteNonQuery()
            c.CommitTransaction()
            App.msgBoxNew.msgSaveComplete()
        Catch ex As Exception
            c.RollbackTransaction()
            App.msgBoxNew.msgSaveUnComplete()
        End Try
    End Sub

    ''' <summary>"โหลดจำนวนคนที่Save": the headcounts saved for the chosen year back into the monthly boxes, then calculated.</summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        sql = "select * from TN_sTsave"
        Try
            ds.Tables("sTsave").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "sTsave")
        Dim saved() As DataRow = ds.Tables("sTsave").Select("Yearst2 = " & ccmYear1.Value.Year)
        If saved.Length = 0 Then Exit Sub
        Dim m As Integer = 1
        For Each t As TextBox In New TextBox() {TextBox16, TextBox17, TextBox18, TextBox19, TextBox20, TextBox21, TextBox22, TextBox23, TextBox24, TextBox25, TextBox26, TextBox27}
            t.Text = "" & saved(0)("m" & m) & ""
            m = m + 1
        Next
        Button4_Click(Button4, EventArgs.Empty)
    End Sub

    ''' <summary>"พิมพ์เอกสาร สท2": the ST 2 form (st2.rpt) with the header, the cases ticked for ST 2 and the headcounts (N1, N2).</summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        counttotal1()
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\st2.rpt"
        cry1.Formulas(12) = "outh =  '" & TextBox1.Text.Replace("'", "''") & "'   "
        cry1.Formulas(13) = "J2 =  '" & TextBox4.Text.Replace("'", "''") & "'   "
        cry1.Formulas(14) = "J3 =  '" & MultiColumnCombo1.Text.Replace("'", "''") & "'   "
        cry1.Formulas(91) = "date3 = '" & CalendarCombo2.Value.ToString("MMMM") & "'"
        cry1.Formulas(93) = "date2 = '" & CalendarCombo2.Value.Day & "'"
        If fdae = "th-TH" Then
            cry1.Formulas(10) = "yera4 =  '" & ccmYear1.Value.Year + 543 & "'   "
        Else
            cry1.Formulas(10) = "yera4 =  '" & ccmYear1.Value.Year & "'   "
        End If
        cry1.Formulas(16) = "Numtran = '" & TextBox29.Text.Replace("'", "''") & "'   "
        cry1.Formulas(17) = "Numtotal = '" & Math.Floor(CDec(TextBox29.Text) / 2) & "'   "
        cry1.Formulas(21) = "chk2 =  '" & If(CheckBox2.Checked, "X", "") & "'   "
        cry1.Formulas(22) = "chk3 =  '" & If(CheckBox1.Checked, "X", "") & "'   "
        cry1.Formulas(23) = "chk4 =  '" & If(CheckBox3.Checked, "X", "") & "'   "
        Dim n As Integer = 50
        For Each t As TextBox In New TextBox() {TextBox5, TextBox2, TextBox3, TextBox7, TextBox8, TextBox10, TextBox11, TextBox12, TextBox13, TextBox14}
            cry1.Formulas(n) = "ten" & (n - 49) & " = '" & t.Text & "'   "
            n = n + 1
        Next
        cry1.Action = 1
        SaveText()
    End Sub

End Class
