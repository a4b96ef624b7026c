''' <summary>
''' Lets the user type a word, then lists the shorter dictionary words that can be spelled from its
''' letters, showing everything as HTML in the WebForma browser. tmrStart drives both startup and
''' analysis: its first tick sets the dictionary folder and the splash page, and kAnaliz sets kStart
''' to 5 so the next tick reaches 6 and calls StartAnaliz. Link clicks in either browser are
''' cancelled in the Navigating handlers, saved in tURL and acted on by tmrPressURL. NameRazdela
''' records which page is showing so Obnovlenie can redraw it.
''' </summary>
Public Class frmForma
    Dim kStart As Integer
    Dim NoLoadReklama As Integer
    Dim AnalizSlova As Boolean
    Dim tURL As String

    ''' <summary>
    ''' HTML fragments that StartAnaliz joins after txtRezultat.Text to build the results page in
    ''' sHTML.
    ''' </summary>
    Const tStatistika = "<br><font face='Times New Roman' color='#000000' size='5'>Статистика</font>"
    Const tTable = "<table border='0' bgcolor='#7F7F7F'><tr class='txt' bgcolor='white'><td>Количество букв:</td>"
    Const tTr = "<tr class='txt' bgcolor='white'><td>Количество слов:</td>"
    Const tTd = "<td align='center'>&nbsp;"
    Const tTdEnd = "&nbsp;</td>"
    Const tTrEnd = "</tr>"
    Const tTableEnd = "</tr></table>"
    Const tProbel = " "
    Const tKolSlov = "<br><font face='Times New Roman' color='#000000' size='5'>Количество найденных слов:"
    Const tFont = "<font face='Times New Roman' color='#000000' size='5'>"
    Const tFontEnd = "</font>"
    Const tCenter = "<center>Количество букв:"
    Const tCenterEnd = "</center>"
    Const tHtmlEnd = "<br></body></html>"

    Private Sub tmrPressURL_Tick(sender As Object, e As EventArgs) Handles tmrPressURL.Tick
        ' The timer turns itself off, so each saved URL is handled once per Navigating event.
        tmrPressURL.Enabled = False

        ' These addresses are in-page commands rather than real sites; any other address goes to
        ' OpenURL.
        If tURL = "http://www.oproge/" Then
            frmOproge.ShowDialog()
        ElseIf tURL = "http://www.sponsor/" Then
            OpenURL("http://www.wordgame-vendor.example/site/htm/photo.htm")
        ElseIf tURL = "http://www.help/" Then
            NameRazdela = "Help"
            WebForma.DocumentText = txtHelp.Text
        ElseIf tURL = "http://www.nazad/" Then
            ' Going back returns to the results page only after an analysis has finished;
            ' otherwise it shows the splash page.
            If AnalizSlova Then
                NameRazdela = "Analiz"
            Else
                NameRazdela = "Zastavka"
            End If
            Obnovlenie()
        Else
            OpenURL(tURL)
        End If

        tURL = ""
    End Sub

    ''' <summary>
    ''' Redraws the page named by NameRazdela; any other name leaves the browser unchanged.
    ''' </summary>
    Private Sub Obnovlenie()
        If NameRazdela = "Zastavka" Then
            WebForma.DocumentText = txtZastavka.Text
        ElseIf NameRazdela = "Analiz" Then
            WebForma.DocumentText = sHTML
        ElseIf NameRazdela = "Help" Then
            WebForma.DocumentText = txtHelp.Text
        End If
    End Sub

    Private Sub tmrStart_Tick(sender As Object, e As EventArgs) Handles tmrStart.Tick
        Dim i As Integer

        ' kStart counts ticks, and only the values 1 and 6 do any work. It starts at 0, so the
        ' first tick does setup, and kAnaliz_Click sets it to 5 so the following tick runs the
        ' analysis.
        kStart = kStart + 1
        If kStart = 1 Then
            tmrStart.Enabled = False

            ' папка где храниться база данных в которую загружаються слова
            AppPath = Application.StartupPath
            ' The separator depends on whether the startup path already uses backslashes.
            If InStr(AppPath, "\") > 0 Then
                AppPath = AppPath + "\Slovar\"
            Else
                AppPath = AppPath + "/Slovar/"
            End If

            NameRazdela = "Zastavka"
            WebForma.DocumentText = txtZastavka.Text

            Randomize()

            ' Int(Rnd() * 10) gives 0 to 9, which picks one of ten ad pages.
            i = Int(Rnd() * 10)
            WebReklama.Navigate(New Uri("http://www.wordgame-vendor.example/reklama/" & i & ".html"))

            Application.DoEvents()

            ' This is set after the ad page has been requested. From then on,
            ' WebReklama_Navigating cancels every later navigation in WebReklama and passes its
            ' URL to tmrPressURL.
            NoLoadReklama = 1

        ElseIf kStart = 6 Then
            tmrStart.Enabled = False
            StartAnaliz()
        End If
    End Sub

    Private Sub WebForma_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles WebForma.Navigating
        tURL = e.Url.ToString()
        ' Only http addresses are intercepted, so pages loaded through DocumentText still display.
        If Microsoft.VisualBasic.Left(tURL, 4) = "http" Then
            e.Cancel = True
            tmrPressURL.Enabled = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub WebReklama_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles WebReklama.Navigating
        tURL = e.Url.ToString()
        If NoLoadReklama = 1 Then
            e.Cancel = True
            tmrPressURL.Enabled = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub kObnovit_Click(sender As Object, e As EventArgs) Handles kObnovit.Click
        Obnovlenie()
    End Sub

    Private Sub txtSlovo_TextChanged(sender As Object, e As EventArgs) Handles txtSlovo.TextChanged
        Dim kol As Integer

        kol = Len(txtSlovo.Text)
        ' The button is enabled only for 3 to 24 characters; "кот" (length 3) enables it.
        kAnaliz.Enabled = kol > 2 And kol < 25
    End Sub

    Private Sub txtSlovo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSlovo.KeyPress
        Dim t As String
        Dim k As Integer
        t = e.KeyChar
        ' Backspace (code 8) always passes. Any other key is lowercased and kept only if it is
        ' found within the first 33 characters of tAlfavit.
        If Asc(t) <> 8 Then
            t = LCase(t)
            k = InStr(tAlfavit, t)
            If k < 1 Or k > 33 Then e.KeyChar = ""
        End If
    End Sub

    Private Sub kAnaliz_Click(sender As Object, e As EventArgs) Handles kAnaliz.Click
        kAnaliz.Enabled = False
        txtSlovo.Enabled = False
        kObnovit.Enabled = False

        ' Shows the waiting page. StartAnaliz then runs from the next tmrStart tick, not inside
        ' this click handler.
        WebForma.DocumentText = txtAnaliz.Text

        kStart = 5
        tmrStart.Enabled = True
    End Sub

    Private Sub StartAnaliz()
        Dim t As Integer
        Dim k, j, c, i, n, kol As Integer
        ' KolSlov(n) counts how often letter n of tAlfavit occurs in the word.
        Dim KolSlov(34) As Integer
        Dim Osn(24) As Integer
        Dim SpisokSlova() As Integer
        Dim SpisokOsn(24) As Integer
        Dim Slovo, Bukva, tStatSloviV, tStatSlovi, Dlin1Slovo, tOsn As String
        Dim KolBukv, DlinSlova As Integer

        Slovo = txtSlovo.Text
        Slovo = LCase(Slovo)

        DlinSlova = Len(Slovo)

        ' Characters not found in tAlfavit are skipped and not counted.
        For k = 1 To DlinSlova
            Bukva = Mid(Slovo, k, 1)

            n = InStr(tAlfavit, Bukva)

            If n > 0 Then
                KolBukv = KolBukv + 1
                KolSlov(n) = KolSlov(n) + 1
            End If
        Next

        ' With fewer than 3 recognised letters, the code restores the splash page and controls and
        ' returns without analysing.
        If KolBukv < 3 Then
            NameRazdela = "Zastavka"
            WebForma.DocumentText = txtZastavka.Text
            kAnaliz.Enabled = True
            txtSlovo.Enabled = True
            kObnovit.Enabled = True
            Exit Sub
        End If

        ' The cap keeps k within the 24-slot arrays Osn and SpisokOsn.
        If KolBukv > 24 Then
            KolBukv = 24
        End If

        ' Osn gets the word's distinct letter indexes in alphabet order, and j ends as their
        ' count. For "мама", j is 2 (а and м).
        For n = 1 To 33
            If KolSlov(n) > 0 Then
                j = j + 1
                Osn(j) = n
                If j = KolBukv Then Exit For
            End If
        Next

        sHTML = txtRezultat.Text & UCase(Slovo) & tFontEnd

        sHTML = sHTML & tStatistika & tTable

        tStatSlovi = tFont
        tStatSloviV = tTr

        ' Each length k from 2 to KolBukv has its own dictionary, loaded the first time it is
        ' needed.
        For k = 2 To KolBukv
            If Slovar(k).LoadBaza = 0 Then
                Load_Slovar(k)
            End If

            Dlin1Slovo = ""

            For n = 1 To j

                kol = Slovar(k).Spisok(Osn(n)).KolSlov

                For i = 1 To kol
                    ' A candidate is rejected if it contains any letter absent from the input
                    ' word.
                    For c = 1 To k
                        t = Slovar(k).Spisok(Osn(n)).Slova(i, c)
                        If KolSlov(t) = 0 Then GoTo ProverOdnuSlovo
                    Next

                    ' Counts are reset for every candidate. A candidate that uses a letter more
                    ' often than the word has it is rejected; for "мама", a third а fails.
                    ReDim SpisokSlova(33)

                    For c = 1 To k
                        t = Slovar(k).Spisok(Osn(n)).Slova(i, c)
                        SpisokSlova(t) = SpisokSlova(t) + 1
                        If SpisokSlova(t) > KolSlov(t) Then GoTo ProverOdnuSlovo
                    Next

                    tOsn = ""
                    For c = 1 To k
                        t = Slovar(k).Spisok(Osn(n)).Slova(i, c)
                        tOsn = tOsn & Mid(tAlfavit, t, 1)
                    Next

                    ' A full-length candidate that is identical to the input word is not listed.
                    If k = KolBukv Then
                        If Slovo = tOsn Then GoTo ProverOdnuSlovo
                    End If

                    ' SpisokOsn(k) counts the accepted words of length k and numbers each one, for
                    ' example " 1)кот ".
                    SpisokOsn(k) = SpisokOsn(k) + 1
                    Dlin1Slovo = Dlin1Slovo & Str(SpisokOsn(k)) & ")" & tOsn & tProbel
ProverOdnuSlovo:
                Next
            Next

            If SpisokOsn(k) > 0 Then
                tStatSlovi = tStatSlovi & tCenter & Str(k) & tCenterEnd
                tStatSlovi = tStatSlovi & Dlin1Slovo
            End If
        Next

        c = 0

        ' Only lengths with matches get a column: the first row holds the length and the second
        ' holds its count. c adds up the total.
        For k = 2 To KolBukv
            i = SpisokOsn(k)
            If i > 0 Then
                sHTML = sHTML & tTd & k & tTdEnd
                tStatSloviV = tStatSloviV & tTd & i & tTdEnd
                c = c + i
            End If
        Next

        sHTML = sHTML & tTrEnd & tStatSloviV & tTrEnd & tTableEnd
        sHTML = sHTML & tKolSlov & Str(c) & tFontEnd
        sHTML = sHTML & tCenterEnd & tStatSlovi & tFontEnd

        sHTML = sHTML & tHtmlEnd

        NameRazdela = "Analiz"
        ' This lets the back link return to these results.
        AnalizSlova = True
        WebForma.DocumentText = sHTML

        kAnaliz.Enabled = True
        txtSlovo.Enabled = True
        kObnovit.Enabled = True
    End Sub
End Class
