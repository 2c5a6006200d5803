Imports VB = Microsoft.VisualBasic
Imports System.Windows

Module modEncryption


    ''' <summary>
    ''' Shifts each character code of text by the code of the matching pw character, cycling through
    ''' pw; type_of True adds the codes to encrypt, False subtracts them to decrypt, and each result
    ''' character is appended to the return value.
    ''' </summary>
    Public Function Encrypt(ByRef text As String, ByRef pw As String, ByRef type_of As Boolean) As String

        ' On encryption, an empty text is replaced by the fixed placeholder so it still yields
        ' ciphertext; on decryption, an empty text returns Nothing.
        If Len(text) = 0 Then
            If type_of Then
                text = "N0+h1n6"
            Else
                Exit Function
            End If
        End If
        ' With an empty key there is nothing to shift by, so Nothing is returned.
        If Len(pw) = 0 Then
            Exit Function
        End If

        Dim n As Short
        n = 1
        Dim i As Short
        Dim a As Short
        Dim b As String
        Dim ah As Short
        Dim c As String
        Dim ai As Short
        Dim ai2 As Short
        Dim avg As String
        For i = 1 To Len(text)
            b = Mid(text, i, 1)
            ah = Asc(b)
            c = Mid(pw, n, 1)
            ai = Asc(c)

            ' n cycles through 1..Len(pw); a 3-character key is used as 1,2,3,1,2,...
            n = n + 1
            If n > Len(pw) Then
                n = 1
            End If
            Select Case type_of
                Case True
                    ai2 = ah + ai
                    ' Sums above 255 wrap by subtracting 255: 200+100=300 gives Chr(45).
                    If ai2 > 255 Then
                        a = ai2 - 255
                        avg = VB.Chr(a)
                    Else
                        avg = VB.Chr(ai2)
                    End If
                Case False
                    ai2 = ah - ai
                    ' This mirrors the wrap above: 45-100=-55 becomes 200, recovering the original
                    ' code.
                    If ai2 < 1 Then
                        a = ai2 + 255
                        avg = VB.Chr(a)
                    Else
                        avg = VB.Chr(ai2)
                    End If
            End Select
            Encrypt = Encrypt & avg
        Next i
        ' Decrypting to the placeholder means the plaintext was empty, so it is turned back into
        ' "".
        If type_of = False Then
            If Trim(Encrypt) = "N0+h1n6" Then
                Encrypt = ""
            End If
        End If
        Call Windows.Forms.Application.DoEvents()

        Exit Function
    End Function

    ''' <summary>
    ''' Uses the same shift as Encrypt but without the placeholder, so empty text returns Nothing in
    ''' both directions.
    ''' </summary>
    Public Function OLD_Encrypt(ByRef text As String, ByRef pw As String, ByRef type_of As Boolean) As String

        If Len(text) = 0 Then
            Exit Function
        End If
        If Len(pw) = 0 Then
            Exit Function
        End If

        Dim n As Short
        n = 1
        Dim i As Short
        Dim a As Short
        Dim b As String
        Dim ah As Short
        Dim c As String
        Dim ai As Short
        Dim ai2 As Short
        Dim avg As String
        For i = 1 To Len(text)
            b = Mid(text, i, 1)
            ah = Asc(b)
            c = Mid(pw, n, 1)
            ai = Asc(c)

            n = n + 1
            If n > Len(pw) Then
                n = 1
            End If
            Select Case type_of
                Case True
                    ai2 = ah + ai
                    If ai2 > 255 Then
                        a = ai2 - 255
                        avg = VB.Chr(a)
                    Else
                        avg = VB.Chr(ai2)
                    End If
                Case False
                    ai2 = ah - ai
                    If ai2 < 1 Then
                        a = ai2 + 255
                        avg = VB.Chr(a)
                    Else
                        avg = VB.Chr(ai2)
                    End If
            End Select
            OLD_Encrypt = OLD_Encrypt & avg
        Next i
        Call Windows.Forms.Application.DoEvents()

        Exit Function
    End Function

    Function WebDecrypt(ByRef str_Renamed As String, ByRef key As String)
        Dim keyLng, i As Object
        Dim strLng As Object
        Dim BezNo As Object

        Dim y As Object
        y = ""
        keyLng = Len(key)
        i = 1
        strLng = Len(str_Renamed)
        ' Reversing, then walking from the last position to the first, reads characters in their
        ' original order, so the first character pairs with the first key character.
        str_Renamed = StrReverse(str_Renamed)

        For BezNo = strLng To 1 Step -1
            Dim tmp As Integer
            ' Only the key code is subtracted here, with no wrap-around.
            tmp = Asc(Mid(str_Renamed, BezNo, 1)) - Asc(Mid(key, i, 1))
            y = y & Chr(tmp)
            i = i + 1
            If i > keyLng Then
                i = 1
            End If
        Next BezNo

        ' y was built in original order, so this returns the decoded characters back to front.
        y = StrReverse(y)
        WebDecrypt = y

    End Function

End Module
