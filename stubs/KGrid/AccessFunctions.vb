' Part of the Access database engine's stand-in (see AxMKGrid.vb): the Access functions that the
' examples' SQL calls, FORMAT and CCur, computed as SQLite functions.
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace AxKGrid

    ' FORMAT(value, format): a number, or a date stored as text, written with the format.
    <SqliteFunction(Name:="FORMAT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class AccessFormat
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As Date
            If TypeOf args(0) Is Double OrElse TypeOf args(0) Is Long Then
                Return Convert.ToDouble(args(0)).ToString(args(1), CultureInfo.InvariantCulture)
            ElseIf TypeOf args(0) Is String AndAlso Date.TryParse(args(0), CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                Return d.ToString(args(1), CultureInfo.InvariantCulture)
            End If
            Return args(0)
        End Function
    End Class

    ' CCur(value): the value as currency, to four decimal places.
    <SqliteFunction(Name:="CCur", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class AccessCCur
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Then Return args(0)
            Return Math.Round(Convert.ToDecimal(args(0), CultureInfo.InvariantCulture), 4)
        End Function
    End Class

End Namespace
