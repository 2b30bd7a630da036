Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
'## The list of all entries, kept in the data file
Public Class EasyData
    Private list As New List(Of SingleData)

    Public ReadOnly Property Count() As Integer
        Get
            Return list.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal i As Integer) As SingleData
        Get
            Return list(i)
        End Get
    End Property

    Public Sub Add(ByVal sd As SingleData)
        list.Add(sd)
    End Sub

    Public Sub Remove(ByVal sd As SingleData)
        list.Remove(sd)
    End Sub

    Public Sub Load(ByVal path As String)
        '## Read the whole list back, exactly as it was saved
        Using fs As New FileStream(path, FileMode.Open, FileAccess.Read)
            Dim bf As New BinaryFormatter
            list = bf.Deserialize(fs)
        End Using
    End Sub

    Public Sub Save(ByVal path As String)
        '## Write the whole list
        Using fs As New FileStream(path, FileMode.Create)
            Dim bf As New BinaryFormatter
            bf.Serialize(fs, list)
        End Using
    End Sub
End Class
