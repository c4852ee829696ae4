' Stand-in for AxZKFPEngXControl (the fingerprint-reader ActiveX wrapper, not available here): AxZKFPEngX reports no reader; a test drives the capture path by raising its events with RaiseOnCapture/RaiseOnImageReceived/RaiseOnFeatureInfo.
Imports System.ComponentModel

Namespace AxZKFPEngXControl

    Public Class IZKFPEngXEvents_OnCaptureEvent
        ' The captured template: a String, or a Byte() (compared as Base64) against the cached template strings.
        Public aTemplate As Object

        Public Sub New(ByVal aTemplate As Object)
            Me.aTemplate = aTemplate
        End Sub
    End Class

    Public Class IZKFPEngXEvents_OnImageReceivedEvent
    End Class

    Public Class IZKFPEngXEvents_OnFeatureInfoEvent
    End Class

    Public Class AxZKFPEngX
        Inherits Control
        Implements ISupportInitialize

        ' What InitEngine returns: not 0, the callers' "reader not connected" case.
        Public Const NoDevice As Integer = 2

        Private ReadOnly _caches As New Dictionary(Of Integer, List(Of KeyValuePair(Of Integer, String)))
        Private _nextHandle As Integer = 1

        Public Event OnCapture(ByVal sender As Object, ByVal e As IZKFPEngXEvents_OnCaptureEvent)
        Public Event OnImageReceived(ByVal sender As Object, ByVal e As IZKFPEngXEvents_OnImageReceivedEvent)
        Public Event OnFeatureInfo(ByVal sender As Object, ByVal e As IZKFPEngXEvents_OnFeatureInfoEvent)

        Public Property OcxState As AxHost.State
        Public Property EnrollCount As Integer

        Public ReadOnly Property IsRegister As Boolean
            Get
                Return False
            End Get
        End Property

        ' No reader, so no image.
        Public ReadOnly Property ImageWidth As Integer
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property ImageHeight As Integer
            Get
                Return 0
            End Get
        End Property

        Public Function InitEngine() As Integer
            Return NoDevice
        End Function

        Public Sub CancelEnroll()
        End Sub

        Public Sub PrintImageAt(ByVal hdc As Integer, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
        End Sub

        Public Function CreateFPCacheDB() As Integer
            Dim h As Integer = _nextHandle
            _nextHandle += 1
            _caches(h) = New List(Of KeyValuePair(Of Integer, String))
            Return h
        End Function

        Public Sub FreeFPCacheDB(ByVal fpcHandle As Integer)
            _caches.Remove(fpcHandle)
        End Sub

        Public Sub AddRegTemplateStrToFPCacheDB(ByVal fpcHandle As Integer, ByVal fpID As Integer, ByVal templateStr As String)
            If _caches.ContainsKey(fpcHandle) Then _caches(fpcHandle).Add(New KeyValuePair(Of Integer, String)(fpID, If(templateStr, "")))
        End Sub

        ' Returns the id of the cached template equal to the captured one, or -1. Score goes in as the
        ' threshold and comes out as 100 on a match, 0 otherwise; processedCount is the number of templates searched.
        Public Function IdentificationInFPCacheDB(ByVal fpcHandle As Integer, ByVal template As Object, ByRef score As Integer, ByRef processedCount As Integer) As Integer
            Dim wanted As String
            If TypeOf template Is Byte() Then
                wanted = Convert.ToBase64String(DirectCast(template, Byte()))
            Else
                wanted = If(template Is Nothing, "", template.ToString())
            End If
            Dim list As List(Of KeyValuePair(Of Integer, String)) = Nothing
            If Not _caches.TryGetValue(fpcHandle, list) Then list = New List(Of KeyValuePair(Of Integer, String))
            processedCount = list.Count
            If wanted <> "" Then
                For Each item As KeyValuePair(Of Integer, String) In list
                    If item.Value = wanted Then
                        score = 100
                        Return item.Key
                    End If
                Next
            End If
            score = 0
            Return -1
        End Function

        Public Sub RaiseOnCapture(ByVal e As IZKFPEngXEvents_OnCaptureEvent)
            RaiseEvent OnCapture(Me, e)
        End Sub

        Public Sub RaiseOnImageReceived(ByVal e As IZKFPEngXEvents_OnImageReceivedEvent)
            RaiseEvent OnImageReceived(Me, e)
        End Sub

        Public Sub RaiseOnFeatureInfo(ByVal e As IZKFPEngXEvents_OnFeatureInfoEvent)
            RaiseEvent OnFeatureInfo(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
