''' <summary>
''' Provides functionality for working with numeric values.
''' </summary>
Public Class Number

    ''' <summary>
    ''' Used to convert System.Single to StandardFormat String.
    ''' </summary>
    ''' <param name="InValue">The value to convert.</param>
    ''' <returns>String with string representation of the value with 2 digit precision.</returns>
    Public Shared Function ToStandardFormat(ByVal InValue As Single) As String
        Dim fValue As Single
        Dim sValue As String
        Dim strDecimal As String
        Dim sdec As String = ""

        Dim intValue As Integer

        fValue = FormatNumber(InValue, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        sValue = ""

        If fValue < 0 Then
            sValue = "-"
            ' Whole part of the magnitude; the sign is carried separately in sValue, e.g.
            ' -3.75 gives "-" and 3.
            intValue = CInt(Int(fValue * -1) - 1 + 1)
        Else
            intValue = CInt(Int(fValue))
        End If

        sdec = fValue.ToString("0.##")

        ' fValue.ToString uses the current culture, so split on its decimal separator to keep
        ' output culture-independent.
        Dim dec As String() = sdec.Split(CChar(Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator))

        strDecimal = ""
        If dec.Length > 1 Then
            ' At most two decimals; with no fractional part no dot is written, e.g. 3 gives
            ' "3".
            strDecimal = "." & Left(dec(1), 2)
        End If

        sValue = sValue & intValue.ToString

        sValue = sValue & strDecimal

        ToStandardFormat = sValue

    End Function

    ''' <summary>
    ''' Used to convert StandardFormat String to System.Single.
    ''' </summary>
    ''' <param name="Value">String to convert</param>
    ''' <returns>Value as System.Single</returns>
    Public Shared Function FromStandardFormat(ByVal Value As String) As Single
        Dim tValue As String
        Dim fValue As Single = 0
        tValue = Value.Replace("-", "")

        Dim spl As String() = tValue.Split("."c)

        fValue = CSng(spl(0))

        If spl.Length > 1 Then
            ' CSng parses with the current culture, so the fraction is rebuilt with its
            ' separator, e.g. "12.5" gives 12 + 0.5.
            fValue = fValue + CSng("0" & Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator & spl(1))
        End If

        ' The sign is restored only when the text starts with a minus.
        If Value.StartsWith("-") Then
            fValue = fValue * -1
        End If

        Return fValue
    End Function
End Class
