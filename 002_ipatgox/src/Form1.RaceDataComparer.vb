' Orders RaceData items for sorts that take a non-generic IComparer, first by JoName and then by
' RaceNo when the names tie.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Public Class RaceDataComparer
        Implements IComparer

        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim first As AppState.RaceData
            Dim second As AppState.RaceData
            Dim result As Integer
            ' Any argument that is not a RaceData throws InvalidCastException.
            first = DirectCast(x, AppState.RaceData)
            second = DirectCast(y, AppState.RaceData)
            ' String.Compare here is culture-sensitive and case-sensitive.
            result = String.Compare(first.JoName, second.JoName)
            If result = 0 Then result = String.Compare(first.RaceNo, second.RaceNo)
            Return result
        End Function
    End Class

End Class
