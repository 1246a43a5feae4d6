''' <summary>
''' Implements a shift cipher over a 36-symbol alphabet, the digits 0 to 9 followed by A to Z.
''' Encode and Decode repeat the key until it covers the text and uppercase both strings. They then
''' walk the text, shifting each digit or letter by the key character at the same position. Cipher
''' and Decipher do the per-character arithmetic through Enumerate and Renumerate, which map symbols
''' to 0..35 and back. Any other character passes through unchanged.
''' </summary>
Module Polyalphabetic

    'These two functions execute most of the bulk of the work in this module
    'Code is neatly tucked away, nicely modularized

    Public Function Encode(ByVal Str As String, ByVal Key As String)
        Dim A As Integer
        Dim Result As String = ""

        'squaring the Key
        Do Until Key.Length >= Str.Length
            ' Doubling stops once the key is at least as long as the text, so Key(A) below is
            ' always in range; a key "ABC" for a 7-character text grows 3, 6, 12. The key must be
            ' non-empty when the text is, because doubling an empty key never lengthens it and the
            ' loop would not end.
            Key += Key
        Loop

        'operating by Case insensitive
        Str = Str.ToUpper
        ' Both are uppercased because IsAlphaNum and Enumerate only recognise uppercase letters,
        ' so lowercase input is handled but the output is always uppercase.
        Key = Key.ToUpper

        'our cipher conserves Non-Alphanumerics, ignore them
        For A = 0 To Str.Length - 1
            ' Key(A) is indexed by text position, so a skipped character still uses up its key
            ' character. Decode must see the same punctuation in the same places to stay aligned.
            If IsAlphaNum(Str(A)) Then
                Result += Cipher(Str(A), Key(A))
            Else
                Result += Str(A)
            End If
        Next

        'returning our Encoded text
        Return Result
    End Function

    Public Function Decode(ByVal Str As String, ByVal Key As String)
        Dim A As Integer
        Dim Result As String = ""

        'squaring the Key
        Do Until Key.Length >= Str.Length
            ' Decode must extend the key exactly as Encode does so the same key character lines up
            ' with each position.
            Key += Key
        Loop

        'operating by Case insensitive
        Str = Str.ToUpper
        Key = Key.ToUpper

        'our decipher conserves Non-Alphanumerics, ignore them
        For A = 0 To Str.Length - 1
            If IsAlphaNum(Str(A)) Then
                Result += Decipher(Str(A), Key(A))
            Else
                Result += Str(A)
            End If
        Next

        'returning our Decoded text
        Return Result
    End Function

    ''' <summary>
    ''' Adds the two symbol values modulo 36; for example, "Z" (35) with key "C" (12) gives 47 Mod
    ''' 36 = 11, which is "B".
    ''' </summary>
    Public Function Cipher(ByVal Str As String, ByVal C As String) As String
        'the meat of the algorithm
        Return Renumerate((Enumerate(Str) + Enumerate(C)) Mod 36)
    End Function

    ''' <summary>
    ''' Subtracts by adding 36 minus the key value, which keeps the sum non-negative so Mod stays in
    ''' 0..35; "B" (11) with key "C" gives (11 + 24) Mod 36 = 35, back to "Z".
    ''' </summary>
    Public Function Decipher(ByVal Str As String, ByVal C As String) As String
        'the meat of the decipher
        Return Renumerate((Enumerate(Str) + (36 - Enumerate(C))) Mod 36)
    End Function

    ''' <summary>
    ''' The string results are implicitly converted to Integer. A character outside 0-9 and A-Z, for
    ''' example punctuation in the key, matches no case and falls through to the default Integer
    ''' value 0.
    ''' </summary>
    Public Function Enumerate(ByVal Str As String) As Integer
        Select Case Str(0)
            Case "0"
                Return "0"
            Case "1"
                Return "1"
            Case "2"
                Return "2"
            Case "3"
                Return "3"
            Case "4"
                Return "4"
            Case "5"
                Return "5"
            Case "6"
                Return "6"
            Case "7"
                Return "7"
            Case "8"
                Return "8"
            Case "9"
                Return "9"
            Case "A"
                Return "10"
            Case "B"
                Return "11"
            Case "C"
                Return "12"
            Case "D"
                Return "13"
            Case "E"
                Return "14"
            Case "F"
                Return "15"
            Case "G"
                Return "16"
            Case "H"
                Return "17"
            Case "I"
                Return "18"
            Case "J"
                Return "19"
            Case "K"
                Return "20"
            Case "L"
                Return "21"
            Case "M"
                Return "22"
            Case "N"
                Return "23"
            Case "O"
                Return "24"
            Case "P"
                Return "25"
            Case "Q"
                Return "26"
            Case "R"
                Return "27"
            Case "S"
                Return "28"
            Case "T"
                Return "29"
            Case "U"
                Return "30"
            Case "V"
                Return "31"
            Case "W"
                Return "32"
            Case "X"
                Return "33"
            Case "Y"
                Return "34"
            Case "Z"
                Return "35"
        End Select
    End Function

    ''' <summary>
    ''' Inverse of Enumerate for 0..35. Cipher and Decipher only pass values already reduced Mod 36
    ''' with a non-negative sum, so one of these cases always matches.
    ''' </summary>
    Public Function Renumerate(ByVal X As Integer) As String
        Select Case X
            Case "0" : Return "0"
            Case "1" : Return "1"
            Case "2" : Return "2"
            Case "3" : Return "3"
            Case "4" : Return "4"
            Case "5" : Return "5"
            Case "6" : Return "6"
            Case "7" : Return "7"
            Case "8" : Return "8"
            Case "9" : Return "9"
            Case "10" : Return "A"
            Case "11" : Return "B"
            Case "12" : Return "C"
            Case "13" : Return "D"
            Case "14" : Return "E"
            Case "15" : Return "F"
            Case "16" : Return "G"
            Case "17" : Return "H"
            Case "18" : Return "I"
            Case "19" : Return "J"
            Case "20" : Return "K"
            Case "21" : Return "L"
            Case "22" : Return "M"
            Case "23" : Return "N"
            Case "24" : Return "O"
            Case "25" : Return "P"
            Case "26" : Return "Q"
            Case "27" : Return "R"
            Case "28" : Return "S"
            Case "29" : Return "T"
            Case "30" : Return "U"
            Case "31" : Return "V"
            Case "32" : Return "W"
            Case "33" : Return "X"
            Case "34" : Return "Y"
            Case "35" : Return "Z"
        End Select
    End Function

    ''' <summary>
    ''' Only Str(0) is inspected, and only ASCII digits and uppercase letters count. Callers
    ''' uppercase the text first so that lowercase letters are enciphered as well.
    ''' </summary>
    Private Function IsAlphaNum(ByVal Str As String) As Boolean
        If Str(0) = "0" Or Str(0) = "1" Or Str(0) = "2" Or Str(0) = "3" Or Str(0) = "4" Or Str(0) = "5" Or Str(0) = "6" Or Str(0) = "7" Or Str(0) = "8" Or Str(0) = "9" Or Str(0) = "A" Or Str(0) = "B" Or Str(0) = "C" Or Str(0) = "D" Or Str(0) = "E" Or Str(0) = "F" Or Str(0) = "G" Or Str(0) = "H" Or Str(0) = "I" Or Str(0) = "J" Or Str(0) = "K" Or Str(0) = "L" Or Str(0) = "M" Or Str(0) = "N" Or Str(0) = "O" Or Str(0) = "P" Or Str(0) = "Q" Or Str(0) = "R" Or Str(0) = "S" Or Str(0) = "T" Or Str(0) = "U" Or Str(0) = "V" Or Str(0) = "W" Or Str(0) = "X" Or Str(0) = "Y" Or Str(0) = "Z" Then
            'its Alphanumeric
            Return True
        Else
            'its a Non-Alphanumeric
            Return False
        End If
    End Function

End Module
