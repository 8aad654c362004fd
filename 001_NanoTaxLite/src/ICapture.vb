''' <summary>
''' A source of documents for a channel.
''' </summary>
Public Interface ICapture
    Property ChannelSettings() As Channel
    Sub ForceCheck()
    Function StartCapture(ByVal forceCheck As Boolean) As Boolean
    Function StopCapture() As Boolean
    Sub Dispose()
End Interface
