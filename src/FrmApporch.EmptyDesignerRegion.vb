Imports iAnywhere.Data.AsaClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmApporch
    Inherits System.Windows.Forms.Form

#Region " Code généré par le Concepteur Windows Form "

#End Region


End Class
