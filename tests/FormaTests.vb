<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmForma as the program does: shown, with its timers run by pumping messages. Links are
''' raised as the browser engine would raise them, through the pane's OnNavigating.
''' </summary>
Public Class FormaTests
    ''' <summary>
    ''' The trailing separator is needed because file names are appended straight onto AppPath, just
    ''' as with the folders that TempPath returns.
    ''' </summary>
    Private Shared ReadOnly SlovarPath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Slovar") & IO.Path.DirectorySeparatorChar

    ''' <summary>
    ''' The loop runs until the condition holds or 20 seconds pass, and a timeout returns silently,
    ''' so a hang shows up only as a failed assertion afterwards. DoEvents lets the form's timers
    ''' fire, and Sleep keeps the loop from spinning.
    ''' </summary>
    Private Shared Sub Pump(done As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(20)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' NameRazdela is cleared first so that the wait ends only when the shown form sets a section
    ''' again. AppPath is assigned after the wait, which overrides any value the form chose during
    ''' startup, so dictionaries are read from SlovarPath.
    ''' </summary>
    Private Shared Function StartForma() As frmForma
        NameRazdela = Nothing
        Dim f As New frmForma()
        f.Show()
        Pump(Function() NameRazdela IsNot Nothing)
        AppPath = SlovarPath
        Return f
    End Function

    ''' <summary>
    ''' The tests take txtSlovo being enabled again as the end of an analysis run. Pump checks the
    ''' condition before pumping, so if the box is never disabled the wait returns at once.
    ''' </summary>
    Private Shared Sub Analiz(f As frmForma, slovo As String)
        f.txtSlovo.Text = slovo
        f.kAnaliz.PerformClick()
        Pump(Function() f.txtSlovo.Enabled)
    End Sub

    ''' <summary>
    ''' The named non-public instance method is invoked so that the control's own handlers run as if
    ''' Windows Forms or the browser had raised the event. With a wrong name, GetMethod returns
    ''' Nothing and the Invoke call then throws.
    ''' </summary>
    Private Shared Sub Raise(target As Control, method As String, e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' The tests treat tmrPressURL switching off as the sign that the form has finished handling
    ''' the link.
    ''' </summary>
    Private Shared Sub Link(f As frmForma, pane As WebBrowser, url As String)
        Raise(pane, "OnNavigating", New WebBrowserNavigatingEventArgs(New Uri(url), ""))
        Pump(Function() Not f.tmrPressURL.Enabled)
    End Sub

    ''' <summary>
    ''' Each call creates a uniquely named folder, so one test's files never reach another test.
    ''' </summary>
    Private Shared Function TempPath() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName & IO.Path.DirectorySeparatorChar
    End Function

    <Fact>
    Public Sub ProgramStarts()
        ' The form is built here without StartForma, so AppPath keeps the value the form set for
        ' itself.
        NameRazdela = Nothing
        Using f As New frmForma()
            f.Show()
            Pump(Function() NameRazdela IsNot Nothing)
            Assert.Equal("Zastavka", NameRazdela)
            Assert.EndsWith("Slovar" & IO.Path.DirectorySeparatorChar, AppPath)
        End Using
    End Sub

    <Fact>
    Public Sub AnalizListsWordsByLength()
        Using f = StartForma()
            Analiz(f, "Столб")
            Assert.Equal("Analiz", NameRazdela)
            Assert.Contains("СТОЛБ</font>", sHTML)
            ' The two rows pair up: 2 words of 2 letters, 4 of 3 and 3 of 4. Together they give
            ' the 9 reported below and match the listing in the final assertion.
            Assert.Contains("<td>Количество букв:</td><td align='center'>&nbsp;2&nbsp;</td><td align='center'>&nbsp;3&nbsp;</td><td align='center'>&nbsp;4&nbsp;</td></tr>", sHTML)
            Assert.Contains("<td>Количество слов:</td><td align='center'>&nbsp;2&nbsp;</td><td align='center'>&nbsp;4&nbsp;</td><td align='center'>&nbsp;3&nbsp;</td></tr>", sHTML)
            Assert.Contains("Количество найденных слов: 9</font>", sHTML)
            Assert.EndsWith("<center>Количество букв: 2</center> 1)от  2)то " &
                            "<center>Количество букв: 3</center> 1)бот  2)лоб  3)лот  4)сто " &
                            "<center>Количество букв: 4</center> 1)болт  2)слот  3)стол </font><br></body></html>", sHTML)
        End Using
    End Sub

    <Fact>
    Public Sub AnalizLetterRules()
        Using f = StartForma()
            Analiz(f, "кот")
            ' "кок" needs a second "к", and the input word itself is left out.
            Assert.Contains("<center>Количество букв: 3</center> 1)ток </font>", sHTML)
            Assert.DoesNotContain(")кок", sHTML)
            Assert.DoesNotContain(")кот", sHTML)

            ' Clearing sHTML lets the null check show that the rejected word built no new page,
            ' instead of finding the earlier one.
            sHTML = Nothing
            Analiz(f, "ко!")
            Assert.Equal("Zastavka", NameRazdela)
            Assert.Null(sHTML)
        End Using
    End Sub

    <Fact>
    Public Sub KeyboardFilterAndLength()
        Using f = StartForma()
            ' Cyrillic letters of both cases, ё and Ё among them, and backspace as ChrW(8) must
            ' all pass through unchanged.
            For Each c In "аЯёЁ" & ChrW(8)
                Dim e As New KeyPressEventArgs(c)
                Raise(f.txtSlovo, "OnKeyPress", e)
                Assert.Equal(c, e.KeyChar)
            Next
            ' A Latin letter, a hyphen, a digit and a space are each swallowed, because the
            ' handler sets KeyChar to ChrW(0).
            For Each c In "a-1 "
                Dim e As New KeyPressEventArgs(c)
                Raise(f.txtSlovo, "OnKeyPress", e)
                Assert.Equal(ChrW(0), e.KeyChar)
            Next

            ' kAnaliz is enabled only for lengths 3 to 24, so 2 and 25 letters disable it.
            f.txtSlovo.Text = "ко"
            Assert.False(f.kAnaliz.Enabled)
            f.txtSlovo.Text = "кот"
            Assert.True(f.kAnaliz.Enabled)
            f.txtSlovo.Text = New String("а"c, 24)
            Assert.True(f.kAnaliz.Enabled)
            f.txtSlovo.Text = New String("а"c, 25)
            Assert.False(f.kAnaliz.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LoadSlovarReadsSections()
        AppPath = TempPath()
        ' The file holds one value per line. The first two values give counts of 0 and 1 for
        ' Spisok(1) and Spisok(2), and 021612 becomes one word of length 3 with entries 2, 16 and
        ' 12, as the assertions check.
        IO.File.WriteAllText(AppPath & "Slovar_03.dat", "0" & vbLf & "1" & vbLf & "021612" & vbLf & String.Join(vbLf, Enumerable.Repeat("0", 31)) & vbLf)
        Try
            Load_Slovar(3)
            Assert.Equal(0, Slovar(3).Spisok(1).KolSlov)
            Assert.Equal(1, Slovar(3).Spisok(2).KolSlov)
            Assert.Equal(3, Slovar(3).Spisok(2).LenSlova(1))
            Assert.Equal({2, 16, 12}, {Slovar(3).Spisok(2).Slova(1, 1), Slovar(3).Spisok(2).Slova(1, 2), Slovar(3).Spisok(2).Slova(1, 3)})
        Finally
            ' Slovar(3) is shared, so it is reset here to keep later tests from seeing this test's
            ' data.
            Slovar(3) = New Slovar2S()
        End Try
    End Sub

    <Fact>
    Public Sub HelpLinkShowsHelpAndObnovitKeepsIt()
        Using f = StartForma()
            Link(f, f.WebForma, "http://www.help/")
            Assert.Equal("Help", NameRazdela)
            f.kObnovit.PerformClick()
            Assert.Equal("Help", NameRazdela)
        End Using
    End Sub

    <Fact>
    Public Sub BackAfterAnalysisReturnsToResults()
        Using f = StartForma()
            Analiz(f, "кот")
            Link(f, f.WebForma, "http://www.help/")
            Link(f, f.WebForma, "http://www.nazad/")
            Assert.Equal("Analiz", NameRazdela)
        End Using
    End Sub

    <Fact>
    Public Sub BackBeforeAnalysisGoesToStartPage()
        Using f = StartForma()
            Link(f, f.WebForma, "http://www.help/")
            Link(f, f.WebForma, "http://www.nazad/")
            Assert.Equal("Zastavka", NameRazdela)
        End Using
    End Sub

    <Fact>
    Public Sub AboutLinkOpensDialog()
        Dim shown As Integer
        ' The closer timer ticks while Link pumps messages. Whenever frmOproge is visible, it
        ' counts the showing, clicks the URL label and closes the dialog, so the test can go on.
        Using f = StartForma(), closer As New Timer With {.Interval = 50, .Enabled = True}
            AppPath = TempPath()
            AddHandler closer.Tick,
                Sub()
                    Dim o = Application.OpenForms.OfType(Of frmOproge).FirstOrDefault()
                    If o IsNot Nothing AndAlso o.Visible Then
                        shown += 1
                        Raise(o.lblURL, "OnClick", EventArgs.Empty)
                        o.kClose.PerformClick()
                    End If
                End Sub
            Link(f, f.WebForma, "http://www.oproge/")
            Assert.Equal(1, shown)
            ' The label click writes a redirect page to 1.html in the temp folder.
            Assert.Contains("URL=http://www.vendor.example/site/'", IO.File.ReadAllText(AppPath & "1.html"))
            ' A second link must show the dialog again, which brings shown to 2.
            Link(f, f.WebForma, "http://www.oproge/")
            Assert.Equal(2, shown)
        End Using
    End Sub

    <Fact>
    Public Sub SponsorAndBannerLinksOpenThroughOpenURL()
        Using f = StartForma()
            AppPath = TempPath()
            ' An empty, read-only 1.html lets the last assertion confirm that these links write
            ' only 2.html and leave 1.html unchanged.
            IO.File.WriteAllText(AppPath & "1.html", "")
            IO.File.SetAttributes(AppPath & "1.html", IO.FileAttributes.ReadOnly)
            Link(f, f.WebForma, "http://www.sponsor/")
            Assert.Contains("URL=http://www.wordgame-vendor.example/site/htm/photo.htm'", IO.File.ReadAllText(AppPath & "2.html"))
            ' Banner links raised on WebReklama go through the same redirect page.
            Link(f, f.WebReklama, "http://www.example.org/")
            Assert.Contains("URL=http://www.example.org/'", IO.File.ReadAllText(AppPath & "2.html"))
            ' A quote in the address must stay inside the attribute.
            Link(f, f.WebReklama, "http://www.example.org/o'reilly?a=1&b=2")
            ' The apostrophe comes out as &#39; and each ampersand as &amp;.
            Assert.Contains("URL=http://www.example.org/o&#39;reilly?a=1&amp;b=2'>", IO.File.ReadAllText(AppPath & "2.html"))
            Assert.Equal("", IO.File.ReadAllText(AppPath & "1.html"))
        End Using
    End Sub
End Class
