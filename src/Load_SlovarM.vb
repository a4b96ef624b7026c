''' <summary>
''' Loads the dictionary file for one index into the shared Slovar array: 33 sections, each a count
''' line followed by that many lines of two-digit codes, kept as per-word code rows with their
''' lengths.
''' </summary>
Module Load_SlovarM
    Public Sub Load_Slovar(ByRef Index As Integer)
        Dim I As Integer
        Dim BufStr As String
        Dim BufStr1 As String
        Dim LenSlova As Integer
        Dim J As Integer
        Dim K As Integer
        Dim S As Integer

        BufStr = PublicDimM.AppPath & "Slovar_"
        BufStr1 = CStr(Index)
        ' Pads the index to two digits, so index 5 opens Slovar_05.dat.
        If (Index < 10) Then
            BufStr1 = "0" & BufStr1
        End If
        BufStr = BufStr & BufStr1 & ".dat"

        If Not My.Computer.FileSystem.FileExists(BufStr) Then
            ' A missing file ends the whole program after the message.
            MsgBox("Файл «" & BufStr & "» не найден.", MsgBoxStyle.Critical, tCaption)
            End
        End If

        ReDim Slovar(Index).Spisok(33)
        Slovar(Index).LoadBaza = 1

        Dim sr As New System.IO.StreamReader(BufStr, System.Text.Encoding.Default)
        For I = 1 To 33
            BufStr = sr.ReadLine()
            ' Val gives 0 for a blank or non-numeric line, which leaves that section empty.
            S = Val(BufStr)
            If (S > 0) Then
                With Slovar(Index).Spisok(I)
                    .KolSlov = S
                    ReDim .Slova(S, Index + 2)
                    ReDim .LenSlova(S)
                    For J = 1 To S
                        BufStr = sr.ReadLine
                        ' Each code takes two characters, so "0412" gives length 2 with codes 4
                        ' and 12.
                        LenSlova = Len(BufStr) \ 2
                        .LenSlova(J) = LenSlova
                        For K = 1 To LenSlova
                            BufStr1 = Mid(BufStr, (K * 2) - 1, 2)
                            .Slova(J, K) = Val(BufStr1)
                        Next
                    Next
                End With
            End If
        Next
        sr.Close()
    End Sub
End Module
