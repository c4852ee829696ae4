''' <summary>
''' Year dialog opened before FrmTrainingPass (record employees after training): Frmyyydet with its own title. The
''' year chosen goes into Chkpaty1, which FrmTrainingPass and Frmfind use to list that year's course runs.
''' </summary>
Public Class Frmyyypass
    Inherits Frmyyydet

    Public Sub New()
        Name = "Frmyyypass"
        Text = "ปีที่อบรม"
    End Sub
End Class
