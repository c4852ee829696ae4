' Stand-in for AxCrystal (the Crystal Reports ActiveX control crystl32.ocx and its wrapper, not available here): no .rpt file is read; Action = 1 opens a CrystalDecisions.ReportWindow listing ReportFileName, the formulas set, SQLQuery and Connect.
Imports System.Collections.Generic

Namespace AxCrystal

    ''' <summary>Invisible at run time, like the control. Formulas keep their values between runs, as on the real control.</summary>
    Public Class AxCrystalReport
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly _formulas As New SortedDictionary(Of Integer, String)
        Private _action As Integer

        Public Sub New()
            Visible = False
        End Sub

        Public Property OcxState As AxHost.State
        Public Property ContainingControl As ContainerControl
        Public Shadows Property RightToLeft As Boolean
        Public Property Connect As String = ""
        Public Property ReportFileName As String = ""
        Public Property SQLQuery As String = ""
        Public Property WindowShowPrintBtn As Boolean = True
        Public Property WindowShowGroupTree As Boolean = True

        Public Property Formulas(ByVal index As Integer) As String
            Get
                Dim s As String = ""
                _formulas.TryGetValue(index, s)
                Return s
            End Get
            Set(ByVal value As String)
                _formulas(index) = value
            End Set
        End Property

        ''' <summary>1 runs the report to a window.</summary>
        Public Property Action As Integer
            Get
                Return _action
            End Get
            Set(ByVal value As Integer)
                _action = value
                If value = 1 Then
                    Dim f As New List(Of String)
                    For Each s As String In _formulas.Values
                        If s <> "" Then f.Add(s)
                    Next
                    CrystalDecisions.ReportWindow.Open(ReportFileName, f, SQLQuery, Connect, New List(Of DataTable))
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
