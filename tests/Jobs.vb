' Runs each job of the add-in end to end and checks what it leaves behind: the console output, the
' drawing's text form from Example.Doc.ToText, the protocol text and dictionary rows read back
' through Sql. Each test resets its state through Fresh, runs one job through Start with words
' naming the drawing, language, selections and options, then asserts on the results. Parallel runs
' are switched off because tests share Example.Host, Example.Doc, the files under Dir and, in the
' help test, PATH. OptionsPlaceholderRun drives a translation page directly instead of going
' through Start.
Imports SwConst

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' One test a job, run as the example host runs it: the host stand-in loads the add-in (the licence
' refuses), then the job runs behind the check on the test's drawing and dictionary.
Public Class Jobs

    ''' <summary>
    ''' xUnit builds a new Jobs instance for every test, so Fresh runs before each one.
    ''' </summary>
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub Load_ReadsTheConfigLogsTheLanguagesAndRefusesTheDemoLicence()
        Dim out = Start("load")
        Assert.Contains("ConnectToSW: False", out)
        Assert.Contains("Demolizenz ist abgelaufen!", out)
        Assert.Contains("Französisch", out)
        Assert.Contains("LicenceType: Demoversion", out)
        ' The refused licence leaves the host without any add-in menu.
        Assert.Empty(Example.Host.Menus)
    End Sub

    <Fact>
    Public Sub Unload_AfterTheRefusedLoad_LeavesTheHostWithoutMenus()
        Assert.Contains("Menüs: 0, Symbolleisten: 0", Start("unload"))
    End Sub

    <Fact>
    Public Sub RegisterAndUnregister_WriteAndDeleteTheAddinKey()
        Assert.Contains("Title=LANDMAN 2013", Start("register"))
        ' Runs after register in the same test, so the key it reports as missing is the one just
        ' written.
        Assert.Contains("nicht vorhanden", Start("unregister"))
    End Sub

    <Fact>
    Public Sub Translate_WholeDrawing_TranslatesEveryKindWritesTiffsAndTheProtocol()
        Start("translate", "drawing", "lang=Englisch", "all", "tiff")
        Dim t = Example.Doc.ToText()
        Assert.Contains("note|LANG_german_1|Shaft", t)
        ' Without the placeholder option the title note keeps Welle and its $PRPSHEET link, while
        ' the assertion on OptionsPlaceholderRun turns the same note into Shaft.
        Assert.Contains("note|Titel|Welle|$PRPSHEET:""Benennung""", t)
        Assert.Contains("sfsymbol|Sym|ground", t)
        Assert.Contains("table|Tab|2|Item|Shaft|1|Bolzen", t)
        Assert.Contains("dim|Bohrung|Depth <DIM>  max|||", t)
        Assert.Contains("block|Kopf|Drawn", t)
        Assert.Contains("insert|Kopf1|Kopf|Maßstab", t)
        Assert.Contains("note|N2|Shaft", t)
        Assert.True(File.Exists(Path.Combine(Dir, "drawing-0.tif")) And File.Exists(Path.Combine(Dir, "drawing-1.tif")))
        ' Texts with no dictionary entry, such as Bolzen in the table and max in the dimension,
        ' are left as they were and listed in the protocol.
        Assert.Contains("keine Übersetzung: Bolzen", Protocol())
        Assert.Contains("keine Übersetzung: max", Protocol())
        Assert.Contains("note|Titel|Shaft|", OptionsPlaceholderRun(New PMHTranslate))
        ' A failure (no drawing) still leaves the protocol written and free.
        Start("translate", "lang=Englisch", "all")
        Assert.Contains("PMHTranslate AfterClose", Protocol())
    End Sub

    <Fact>
    Public Sub Translate_Selection_TranslatesOnlyTheSelectedObjects()
        Start("translate", "drawing", "lang=Französisch", "select=LANG_german_1", "select=Tab")
        Dim t = Example.Doc.ToText()
        Assert.Contains("note|LANG_german_1|Arbre", t)
        Assert.Contains("table|Tab|2|Position|Arbre|1|Bolzen", t)
        ' N2 was not selected, so it keeps the German Welle even though the dictionary knows it.
        Assert.Contains("note|N2|Welle", t)
    End Sub

    ' The page with "Alles übersetzen" and the Options group's placeholder box checked, closed with OK:
    ' the drawing as it is then.
    Private Function OptionsPlaceholderRun(ByVal page As Object) As String
        Dim doc = Example.Host.OpenDoc(Drawing)
        ' page is typed As Object, so these members are bound late and the function serves both
        ' PMHTranslate and PMHTranslateFeat.
        page.oDoc = doc
        page.show()
        Example.Host.ActivePage.Control(13, swPropertyManagerPageControlType_e.swControlType_Checkbox).Click(True)
        Example.Host.ActivePage.Controls.OfType(Of SldWorks.PropertyManagerPageCheckbox)().First(Function(c) c.Caption = lstrTransVars).Click(True)
        ' Closing with True confirms the page, so the job has run on doc before its text is read
        ' back.
        Example.Host.ActivePage.Close(True)
        Return doc.ToText()
    End Function

    <Fact>
    Public Sub Translate_Cancelled_ChangesNothing()
        Start("translate", "drawing", "lang=Englisch", "all", "cancel")
        ' Line endings are stripped from both sides, so only a change of content fails the
        ' comparison.
        Assert.Equal(File.ReadAllText(Drawing).Replace(vbLf, ""), Example.Doc.ToText().Replace(vbCrLf, "").Replace(vbLf, ""))
    End Sub

    <Fact>
    Public Sub TranslateFeat_WholeDrawingInOneLanguageWithProtocol()
        Dim out = Start("translatefeat", "drawing", "lang=Französisch", "single=Englisch", "protocol")
        Dim t = Example.Doc.ToText()
        ' With single=Englisch only the English note is translated, and the German note keeps
        ' Welle.
        Assert.Contains("note|LANG_english_2|Arbre", t)
        Assert.Contains("note|LANG_german_1|Welle", t)
        Assert.StartsWith("Folgende Texte konnten nicht übersetzt werden:", Protocol())
        Assert.Contains("note|Titel|Shaft|", OptionsPlaceholderRun(New PMHTranslateFeat))
        ' A failure in the TIFF export (no drawing) still leaves the protocol written and free.
        Start("translatefeat", "lang=Englisch", "tiff")
        Assert.StartsWith("Folgende Texte konnten nicht übersetzt werden:", Protocol())
    End Sub

    <Fact>
    Public Sub Insert_ListsTheRangeAndInsertsTheChosenTextTranslated()
        Dim out = Start("insert", "drawing", "range=Mechanik", "show=Englisch", "lang=Französisch", "item=Shaft nut", "select=Neu")
        Assert.Contains("listbox 2 'Textblock' [Shaft, *Shaft nut]", out)
        Assert.Contains("note|Notiz1|Ecrou", Example.Doc.ToText())
        Assert.Equal("Shaft nut", Example.Host.StatusBarText)
    End Sub

    <Fact>
    Public Sub AddWord_OpensTheEntryFormForEachUnknownTextAndSavesIt()
        ' A known text with an inch mark is known as any other.
        File.AppendAllText(Drawing, vbLf & "note|Zoll|Rohr 1/2""")
        ' The doubled quote in the VB literal puts one inch mark into the SQL, so the row matches
        ' the note's text exactly.
        Sql("INSERT INTO tdictionary (german) VALUES ('Rohr 1/2""')")
        Dim out = Start("addword", "drawing", "lang=Deutsch", "select=Sym", "select=LANG_german_1", "select=Neu", "select=Zoll")
        Assert.Contains("Eintrag: Deutsch=Bolzen; Englisch=; Französisch=", out)
        ' Welle and the inch-mark text are both in the dictionary, so neither gets an entry form.
        Assert.DoesNotContain("Eintrag: Deutsch=Welle", out)
        Assert.DoesNotContain("Eintrag: Deutsch=Rohr", out)
        Assert.Equal({"Bolzen||"}, Sql("SELECT german, english, lang1 FROM tdictionary WHERE german = 'Bolzen'"))
    End Sub

    <Fact>
    Public Sub Dictionary_AddsChangesAndDeletesEntries()
        Dim out = Start("dictionary", "add=Mutter;Nut;Écrou", "change=3:Kunde's Rohr;Customer's pipe;", "delete=1")
        Assert.Contains("Wörterbuch: Deutsch | Englisch | Französisch", out)
        ' The list still shows entry 3's old English text, while the row afterwards holds
        ' Customer's pipe, so the list reflects the table before the change is saved.
        Assert.Contains("3: Kunde's Rohr | Customer's tube |", out)
        Assert.Equal({"Mutter|Nut|Écrou"}, Sql("SELECT german, english, lang1 FROM tdictionary WHERE german = 'Mutter'"))
        ' The change's empty third field clears lang1, while range keeps Rohre because the change
        ' does not touch it.
        Assert.Equal({"Customer's pipe||Rohre"}, Sql("SELECT english, lang1, range FROM tdictionary WHERE german = 'Kunde''s Rohr'"))
        ' delete=1 removed the Welle entry.
        Assert.Empty(Sql("SELECT german FROM tdictionary WHERE german = 'Welle'"))
    End Sub

    <Fact>
    Public Sub Info_ShowsTheAddinsTitleAndVersion()
        Dim out = Start("info")
        Assert.Contains("LANDMAN 2013", out)
        Assert.Contains("Version 13.0", out)
    End Sub

    <Fact>
    Public Sub Help_StartsTheHelpViewerWithTheManual()
        ' A viewer of the test's own, first on PATH, notes what it was asked to show.
        Dim bin = Path.Combine(Dir, "bin")
        Directory.CreateDirectory(bin)
        Dim shown = Path.Combine(Dir, "shown.txt")
        ' A shell script named hh.exe writes its arguments to shown.txt, and it must be marked
        ' executable before PATH can find it.
        File.WriteAllText(Path.Combine(bin, "hh.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" > " & shown & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "hh.exe")).WaitForExit()
        Dim path0 = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path0)
        Try
            Start("help")
            ' The job returns without waiting for the viewer, so the test polls up to 50 times at
            ' 100 ms, about five seconds, for the file to fill.
            For i = 1 To 50
                If File.Exists(shown) AndAlso File.ReadAllText(shown) <> "" Then Exit For
                Threading.Thread.Sleep(100)
            Next
        Finally
            ' PATH is restored in Finally, so a failing Start cannot leave the fake viewer in
            ' place for later tests.
            Environment.SetEnvironmentVariable("PATH", path0)
        End Try
        Assert.Equal(Home & "\doc\manual.chm", File.ReadAllText(shown).Trim())
    End Sub

    <Fact>
    Public Sub Properties_NamesTheLanguageOfTheSelectedElement()
        Dim out = Start("properties", "drawing", "select=LANG_english_2")
        ' The column english follows from the element's name LANG_english_2.
        Assert.Contains("Sprach: Englisch" & vbCrLf & "Spalte: english" & vbCrLf & "Name: LANG_english_2", out)
        Assert.Contains("Bitte ein Zeichnungselement auswählen!", Start("properties", "drawing"))
    End Sub

End Class
