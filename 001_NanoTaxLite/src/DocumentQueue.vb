Imports System.Threading

Public Class DocumentQueue
    Private list As Queue(Of Document)

    Private listLock As Object
    ''' <summary>
    ''' Starts unsignalled; each Set releases one thread blocked on Wait() and then resets
    ''' automatically.
    ''' </summary>
    Private _wait As AutoResetEvent

    Public Sub New()
        list = New Queue(Of Document)()
        listLock = New Object()
        _wait = New AutoResetEvent(False)
    End Sub

#Region "Add/remove Items"
    Public Sub AddToQueue(ByVal doc As Document)

        SyncLock listLock

            ' A document counts as already queued when its first files2delete path equals the
            ' first path of a queued one; it is then neither added nor signalled.
            If ExistInList(doc.files2delete) IsNot Nothing Then
                Return
            End If

            list.Enqueue(doc)
        End SyncLock
        ' Signalled after the lock is released, so a woken consumer finds the document already
        ' queued.
        SetWait()

    End Sub

    ''' <summary>
    ''' Linear scan that returns the matching queued Document; AddToQueue calls it while holding
    ''' listLock.
    ''' </summary>
    Private Function ExistInList(ByVal files2delete As List(Of String)) As Object
        For Each doc As Document In list
            If doc.files2delete(0) = files2delete(0) Then
                Return doc
            End If
        Next

        Return Nothing
    End Function

    Public Function GetFromQueue() As Document
        ' Returns Nothing instead of blocking when the queue is empty.
        If HasItems() Then
            Dim doc As Document = Nothing
            SyncLock listLock
                doc = list.Dequeue()
            End SyncLock
            Return doc
        Else
            Return Nothing
        End If
    End Function
#End Region

#Region "HasItems / Wait/ Clear"

    Public Function HasItems() As Boolean
        SyncLock listLock
            Return list.Count > 0
        End SyncLock
    End Function

    Public Function Wait() As WaitHandle
        Return _wait
    End Function

    Public Sub SetWait()
        _wait.[Set]()
    End Sub

    Public Sub ClearQueue()
        SyncLock listLock
            list.Clear()
        End SyncLock
    End Sub
#End Region

End Class
