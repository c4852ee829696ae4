Partial Public Class frmLogin_Eco
    Inherits System.Windows.Forms.Form

    Dim ds_finger As DataSet
    Dim da_finger As Mydata
    Private FingerCount As Integer
    Private FFingerUser() As String
    Private FUserPWD() As String

    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents txtId_emp As System.Windows.Forms.TextBox
    Friend WithEvents imFingerscan As System.Windows.Forms.PictureBox

    Sub URU()
        ZKFPEngX1.EnrollCount = 3
        If ZKFPEngX1.IsRegister Then ZKFPEngX1.CancelEnroll()

        sqlStr = " SELECT UserName ,pwd ,Finger1 FROM ADM_User"
        da_finger.GetDataset(ds_finger, sqlStr, "FP_Table")

        Dim DataRow As DataRow

        'สร้าง Object สำหรับเก็บ Finger Template
        FingerCount = 0
        fpcHandle = ZKFPEngX1.CreateFPCacheDB()
        'เพิ่ม Finger Template ที่ Enroll แล้วใน Database ให้ FPCacheDB
        For Each DataRow In ds_finger.Tables("FP_Table").Rows
            sqlStr = DataRow("Finger1") & ""
            ZKFPEngX1.AddRegTemplateStrToFPCacheDB(fpcHandle, FingerCount, sqlStr)

            'เอาข้อมูลลง Array
            ReDim Preserve FFingerUser(FingerCount + 1)
            FFingerUser(FingerCount) = DataRow("UserName") & ""
            ReDim Preserve FUserPWD(FingerCount + 1)
            FUserPWD(FingerCount) = DataRow("pwd") & ""
            FingerCount += 1

        Next

    End Sub


    Private Sub ZKFPEngX1_OnImageReceived(ByVal sender As Object, ByVal e As AxZKFPEngXControl.IZKFPEngXEvents_OnImageReceivedEvent) Handles ZKFPEngX1.OnImageReceived
        Dim g As Graphics
        g = imFingerscan.CreateGraphics

        ZKFPEngX1.PrintImageAt(g.GetHdc.ToInt32, 1, 1, ZKFPEngX1.ImageWidth, ZKFPEngX1.ImageHeight)
        g.Dispose()
    End Sub

    Private Sub ZKFPEngX1_OnCapture(ByVal sender As Object, ByVal e As AxZKFPEngXControl.IZKFPEngXEvents_OnCaptureEvent) Handles ZKFPEngX1.OnCapture
        Dim Result As Integer
        Dim UserID As Integer
        Dim Score As Integer = 8

        'ค้นหา Template ใน FPCacheDB
        Result = ZKFPEngX1.IdentificationInFPCacheDB(fpcHandle, e.aTemplate, Score, UserID)
        If (Result = -1) Then
            MsgBox("ค้นหาไม่พบ")
            Me.Refresh()
            Exit Sub
        End If

        txtId_emp.Text = FFingerUser(Result)
        txtPass.Text = FUserPWD(Result)

        Loginok()
    End Sub

End Class
