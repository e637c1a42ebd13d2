''' <summary>
''' Holds pairs of a string and an object in two parallel lists, where the same index in each list
''' forms one pair. Add and Clear always change both lists together, so the indexes stay aligned.
''' </summary>
Public Class CTwoArraylist
    Private FirstValues As New ArrayList
    Private SecondValues As New ArrayList

    ''' <summary>
    ''' Duplicate strings are kept as separate pairs.
    ''' </summary>
    Public Sub Add(ByVal FirstValue As String, ByVal SecondValue As Object)
        FirstValues.Add(FirstValue) : SecondValues.Add(SecondValue)
    End Sub
    Public Sub Clear()
        FirstValues.Clear() : SecondValues.Clear()
    End Sub
    ''' <summary>
    ''' As the default property, a plain index such as list(0) returns the string of that pair.
    ''' </summary>
    Default Public ReadOnly Property Item1(ByVal Index As Integer) As String
        Get
            Return FirstValues(Index)
        End Get
    End Property
    Public ReadOnly Property Item2(ByVal Index As Integer)
        Get
            Return SecondValues(Index)
        End Get
    End Property
    Public ReadOnly Property Count As Integer
        Get
            ' FirstValues alone suffices because both lists always hold the same count.
            Return FirstValues.Count
        End Get
    End Property
End Class
