' Implements ICapture around a Channel handed to the constructor. The capture calls StartCapture,
' StopCapture and ForceCheck either return fixed results or do nothing, and the print-job handler
' is empty.
Imports PDFLibNet
Imports System
Public Class PDFCapture
    Implements ICapture
    
    Private _RecognitionMode As Boolean
    Property RecognitionMode() As Boolean
        Get
            ' The getter ignores _RecognitionMode and the setter discards its value, so every read
            ' gives True.
            Return True 'for all devices this must be handled since the remote computer can actually do the recognition
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    Private pr As PrinterMonitorComponent
    Private PrinterName As String
    Private SpoolerPath As String
    Private _Settings As Channel
    Public Sub New(ByVal chan As Channel)
        _Settings = chan
    End Sub
    Private Sub JobAdded(ByVal sender As Object, ByVal e As PrintJobEventArgs)

    End Sub

    ''' <summary>
    ''' The getter yields Nothing instead of the Channel stored by the constructor, and the setter
    ''' ignores its value.
    ''' </summary>
    Public Property ChannelSettings() As Channel Implements ICapture.ChannelSettings
        Get
            Return Nothing
        End Get
        Set(ByVal value As Channel)

        End Set
    End Property


    Public Sub ForceCheck() Implements ICapture.ForceCheck

    End Sub
    ''' <summary>
    ''' Returns True whatever forceCheck is.
    ''' </summary>
    Public Function StartCapture(forceCheck As Boolean) As Boolean Implements ICapture.StartCapture

        Return True
    End Function

    Public Function StopCapture() As Boolean Implements ICapture.StopCapture
        Return True
    End Function

    Protected Overridable Sub Dispose(disposing As Boolean)

    End Sub


    Private disposedValue As Boolean

    Public Sub Dispose() Implements ICapture.Dispose

    End Sub
End Class
