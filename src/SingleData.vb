'## One entry of the list: name, login, password and url
<Serializable()> _
Public Class SingleData
    Public Property FirstInfo As String
    Public Property SecondInfo As String
    Public Property ThirdInfo As String
    Public Property fourthinfo As String

    '## What the listbox shows: the name
    Public ReadOnly Property Display() As String
        Get
            Return FirstInfo
        End Get
    End Property
End Class
