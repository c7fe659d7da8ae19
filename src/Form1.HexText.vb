' Turns numeric text into four-digit hexadecimal words, with a signed variant that maps negatives
' into 16 bits, and builds padding spaces; the functions share no state.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Public Function HexTekst(ByVal Tekst As String) As String 'Converting from Registrets datatype.
        Dim Streng As String
        ' Val reads only the leading number, so non-numeric text gives 0, shown as 0000; values
        ' above FFFF keep their extra digits.
        Streng = Hex(Val(Tekst))
        If Len(Streng) = 1 Then
            Streng = "000" + Streng
        End If
        If Len(Streng) = 2 Then
            Streng = "00" + Streng
        End If
        If Len(Streng) = 3 Then
            Streng = "0" + Streng
        End If
        HexTekst = Streng ' Streng, convert to a WORD datatype long. 4 digits.
    End Function
    Public Function HexTekstSigned(ByVal Tekst As String) As String

        Dim Streng As String

        If Val(Tekst) < 0 Then
            ' Adding 65536 gives the 16-bit two's complement, so -1 becomes 65535, shown as FFFF.
            Streng = Hex(65536 + Val(Tekst))
            HexTekstSigned = Streng
        Else
            Streng = Hex(Val(Tekst))
            If Len(Streng) = 1 Then
                Streng = "000" + Streng
            End If
            If Len(Streng) = 2 Then
                Streng = "00" + Streng
            End If
            If Len(Streng) = 3 Then
                Streng = "0" + Streng
            End If
            HexTekstSigned = Streng
        End If

    End Function
    Public Function Space(ByVal streng As String) As String


        Dim Out As String = ""
        ' The loop runs six minus the length times, so "12" yields four spaces and text of six or
        ' more characters yields none.
        For c = 0 To 5 - Len(streng)
            Out = Out + " "
        Next

        Return Out

    End Function
End Class
