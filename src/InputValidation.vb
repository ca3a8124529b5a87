Option Strict On

Option Explicit On

Public Class InputValidation

    ''' <summary>
    ''' Any text containing a period counts as non-integer, so "5.0" is rejected, and so is numeric
    ''' text that an Integer can't hold or read, such as "99999999999" or "1e3". Non-numeric text
    ''' falls through and returns False, the Boolean default.
    ''' </summary>
    Public Shared Function IsInteger(ByVal arg As String) As Boolean
        If IsNumeric(arg) Then
            If arg.IndexOf(".") >= 0 Then
                Return False
            Else
                Return Integer.TryParse(arg, Nothing)
            End If
        End If
    End Function

    Public Shared Function IsPositiveInteger(ByVal arg As String) As Boolean
        If IsInteger(arg) Then
            Dim i As Integer = Convert.ToInt32(arg)
            ' Zero is not positive.
            If i > 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    Public Shared Function IsIntegerInRange(ByVal arg As String, ByVal min As Integer, ByVal max As Integer) As Boolean
        If IsInteger(arg) Then
            Dim i As Integer = Convert.ToInt32(arg)
            ' Both bounds are inclusive.
            If i >= min And i <= max Then
                Return True
            End If
        End If
        Return False
    End Function

End Class
