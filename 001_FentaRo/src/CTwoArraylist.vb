''' <summary>
''' Two parallel lists: Add and Clear always touch both, so Item1 and Item2 at one index belong
''' together.
''' </summary>
Public Class CTwoArraylist
    Private str1 As New ArrayList
    Private str2 As New ArrayList

    Public Sub Add(ByVal FirstValue As String, ByVal SecondValue As Object)
        str1.Add(FirstValue) : str2.Add(SecondValue)
    End Sub
    Public Sub Clear()
        str1.Clear() : str2.Clear()
    End Sub
    Default Public ReadOnly Property Item1(ByVal Index As Integer) As String
        Get
            Return str1(Index)
        End Get
    End Property
    ''' <summary>
    ''' No declared type, so this returns Object.
    ''' </summary>
    Public ReadOnly Property Item2(ByVal Index As Integer)
        Get
            Return str2(Index)
        End Get
    End Property
    Public ReadOnly Property Count As Integer
        Get
            ' str1 alone suffices because both lists always hold the same count.
            Return str1.Count
        End Get
    End Property
End Class
