''' <summary>
''' Converts a non-negative whole number string to binary digits written lowest bit first, and
''' converts such digit strings back to decimal, so "6" and "011" map onto each other. Non-numeric
''' input returns Nothing, and an exception inside either conversion returns "".
''' </summary>
Public Class NumberBaseConverter

    Private Const binärBasis As Byte = 2

    Public Function binäreZahl(ByVal DezimalZahl As String) As String
        If Not IsNumeric(DezimalZahl) Then
            Return Nothing
        End If

        ' tmpZahl holds each quotient, which becomes the next dividend; the loop ends once it
        ' reaches 0.
        Dim tmpZahl As String = 0, binärZahlstring As String = ""

        Try
            Do
                ' Each remainder is appended, so the lowest bit comes first: "6" gives "011".
                ' Input "0" still runs once and returns "0".
                tmpZahl = Fix((CDbl(DezimalZahl)) / binärBasis).ToString
                binärZahlstring = binärZahlstring & ((CDbl(DezimalZahl)) - CDbl(tmpZahl) * binärBasis).ToString
                DezimalZahl = tmpZahl
            Loop Until CDbl(tmpZahl) <= 0
            Return binärZahlstring
        Catch
            Return ""
        End Try
    End Function
    Public Function dezimalZahl(ByVal binäreZahl As String) As String
        If Not IsNumeric(binäreZahl) Then
            Return Nothing
        End If

        ' Multiplikator doubles only after positions past the first, so position c is weighted by
        ' Multiplikator*2, which is 2^c.
        Dim tmpBinaryNibble As Byte = 0, dezimalZahlenstring As String = 0, Multiplikator As String = 1

        Try
            For c As Integer = 0 To binäreZahl.Length - 1
                ' A sign or decimal point makes CByte throw, and the Catch returns "".
                tmpBinaryNibble = CByte(binäreZahl(c).ToString)

                ' Digits other than 1 add nothing; for "011", position 1 adds 2 and position 2
                ' adds 4, giving "6".
                If tmpBinaryNibble = 1 Then
                    If c = 0 Then
                        dezimalZahlenstring = Multiplikator
                    Else
                        dezimalZahlenstring = CDbl(dezimalZahlenstring) + CDbl(Multiplikator) * binärBasis
                    End If
                End If
                If c > 0 Then Multiplikator = CDbl(Multiplikator) * binärBasis

            Next
            Return dezimalZahlenstring
        Catch
            Return ""
        End Try

    End Function
End Class
