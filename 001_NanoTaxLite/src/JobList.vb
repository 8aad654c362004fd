Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' One job of the program: the settings of one input and output pair.
''' </summary>
Public Class Job
    Public JobID As String
    Public Name As String

    Public Overrides Function ToString() As String
        Return Name
    End Function
End Class

''' <summary>
''' The program's jobs, read from Jobs.xml beside the program, and the one selected in the main
''' window (the first until another is chosen).
''' </summary>
Public Class JobList
    Private Shared _instance As JobList

    Public ReadOnly Jobs As List(Of Job)
    Public SelectedIndex As Integer = 0

    Private Sub New()
        Using reader As New StreamReader(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Jobs.xml"))
            Jobs = DirectCast(New XmlSerializer(GetType(List(Of Job)), New XmlRootAttribute("Jobs")).Deserialize(reader), List(Of Job))
        End Using
    End Sub

    Public Shared Function GetInstance() As JobList
        If _instance Is Nothing Then _instance = New JobList()
        Return _instance
    End Function

    Public Function GetSelectedJob() As Job
        Return Jobs(SelectedIndex)
    End Function
End Class
