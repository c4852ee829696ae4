Imports Microsoft.Win32
Imports WindowsApplication1

''' <summary>Graph tools and the document path (CyberTraining tools and graph menus).</summary>
Public Class ToolTests
    Public Sub New()
        TestDb.Connect()
        Module1.CompanyID = 1
    End Sub

    <Fact>
    Public Sub IndividualAnalysis_ShowsThePersonsRunsOfTheYear_AndGraphsThem()
        Exec("delete from TN_TrainPerson where PersonID = 9101")
        Exec("delete from PNT_Person where PersonID = 9101")
        Exec("insert into PNT_Person (PersonID, PersonCode, CompanyID) values (9101, 'G9101', 1)")
        Dim id As String = Scalar("insert into TN_Patern__Course (Patern_Name, Patern_Hour, Patern_Budget, Patern_Date) values ('กราฟ', 6, 1500, ?) returning Patern_ID", New Date(2025, 5, 1))
        Exec("insert into TN_TrainPerson (PersonID, Patern_ID, PersonTrain_Point) values (9101, ?, 80)", CInt(id))
        Dim rows As Integer = -1
        Dim series As New List(Of String)
        Using f As New FRmgperson, d As New Dialogs()
            d.OnForm(Of frmShowExcelandSave)(Sub(s)
                                                rows = s.gdxExport.RowCount
                                                s.Button5.PerformClick()
                                                s.Close()
                                            End Sub)
            d.OnForm(Of frmGraph)(Sub(g)
                                     For Each x In g.Chart1.Series
                                         series.Add(x.Name & "=" & x.Points(0).YValues(0))
                                     Next
                                     g.Close()
                                 End Sub)
            f.Show()
            f.TextBox1.Text = "G9101"
            f.TextBox2.Text = "2025"
            f.Button1.PerformClick()
        End Using
        Assert.Equal(1, rows)
        Assert.Contains("ชั่วโมง=6", series)
        Assert.Contains("ค่าใช้จ่าย=1500", series)
    End Sub

    <Fact>
    Public Sub DocumentPaths_AreSaved_AndShownWhenReopened()
        Try
            Using f As New FrmSavepath, d As New Dialogs()
                f.Show()
                f.TextBox1.Text = "/srv/docs"
                f.TextBox2.Text = "/srv/docs2"
                f.Button1.PerformClick()
            End Using
            Module1.Path_Server = ""
            Using f As New FrmSavepath
                f.Show()
                Assert.Equal("/srv/docs", f.TextBox1.Text)
                Assert.Equal("/srv/docs2", Module1.Path_Server2)
            End Using
        Finally
            Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Tiger\Hr", True)
            rk.DeleteValue("Path_Server", False)
            rk.DeleteValue("Path_Server2", False)
        End Try
    End Sub
End Class
