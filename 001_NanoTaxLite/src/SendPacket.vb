' Builds one framed request for a fiscal device. GetByteArray emits STX, the request code, each
' slash-prefixed field in the order it was added, ETX, and then a two-digit ASCII checksum. Every
' AddField overload reduces its value to text and goes through the string overload.
Option Explicit On
Imports System
Imports System.Net.Sockets
Imports System.Linq
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Model for the packet to send to fiscal device.
''' </summary>
''' <remarks></remarks>
Public Class SendPacket

    Private Const FieldSeperator As Byte = &H2F ' "/" 
    Public Const ETX As Byte = &H3
    Private Const STX As Byte = &H2
    ''' <summary>
    ''' Field bytes accumulate here with each field already preceded by its separator, so an empty
    ''' string still adds a lone separator.
    ''' </summary>
    Private aFields As List(Of Byte) = New List(Of Byte)
    Private bRequestCode As Byte

    ''' <summary>
    ''' Optional Enum for specifing date type
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum DateFieldType
        Date6
        Date8
    End Enum

    Public Sub SetRequestCode(ByVal b As Byte)
        bRequestCode = b
    End Sub
    Public Sub SetRequestCode(ByVal c As Char)
        bRequestCode = Convert.ToByte(c)
    End Sub

    Public Sub AddField(ByVal s As String)
        Dim i As Integer

        aFields.Add(FieldSeperator)
        ' s must be at most 255 characters, and each character's Asc code must be 0 to 255, or
        ' CByte throws.
        For i = 0 To CByte(s.Length) - 1
            aFields.Add(CByte(Asc(s.Substring(i, 1))))
        Next
    End Sub

    ''' <summary>
    ''' The sign is dropped, so -5 and 5 send the same field, and Math.Abs of Integer.MinValue
    ''' throws OverflowException.
    ''' </summary>
    Public Sub AddField(ByVal i As Integer)
        AddField(Math.Abs(i).ToString)
    End Sub

    Public Sub AddField(ByVal d As Date, ByVal datetype As DateFieldType)
        Select Case datetype
            Case DateFieldType.Date6
                AddField(d.ToString("ddMMyy"))
            Case DateFieldType.Date8
                AddField(d.ToString("ddMMyyyy"))
            Case Else
                AddField(d.ToString("ddMMyy"))

        End Select
    End Sub

    Public Sub AddField(ByVal Time As DateTime)
        AddField(Time.ToString("HHmmss"))
    End Sub

    Public Function GetByteArray() As Byte()
        Dim NewBytes As List(Of Byte)

        NewBytes = New List(Of Byte)
        NewBytes.Add(STX)
        NewBytes.Add(bRequestCode)
        NewBytes.AddRange(aFields)
        NewBytes.Add(ETX)
        ' The checksum covers every byte from STX through ETX inclusive and is appended after ETX.
        NewBytes.AddRange(CalcCheckSum(NewBytes))
        Return NewBytes.ToArray
    End Function

    Public Function GetPacketAsString() As String
        ' ASCII decoding turns any byte above 127 into a question mark, so this string can differ
        ' from the byte array.
        Return System.Text.Encoding.ASCII.GetString(GetByteArray)
    End Function

    Private Function CalcCheckSum(ByRef aByte As List(Of Byte)) As Byte()
        Dim BChrCS As Integer
        Dim aByteCheckSum(1) As Byte
        Dim i As Integer

        BChrCS = 0
        For i = 0 To aByte.Count - 1
            BChrCS += aByte(i)
        Next

        ' Keeps only the last two decimal digits of the byte sum, written as ASCII digits: a sum
        ' of 1234 yields '3' (0x33) and then '4' (0x34).
        aByteCheckSum(0) = CByte(((BChrCS Mod 100) \ 10) + &H30)
        aByteCheckSum(1) = CByte((BChrCS Mod 10) + &H30)

        Return aByteCheckSum
    End Function

End Class
