Imports SwConst

' The rules and error paths the jobs rest on, each through the add-in's own code after the host's start.
Public Class Rules

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test starts from a new home, a new
    ''' drawing and the same eight dictionary rows.
    ''' </summary>
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub Translate_LooksUpEveryLanguageColumn_LeavesUnknownAndBlankTexts_AndLogsOnlyTheUnknown()
        Start("load")
        ' With an empty third argument every language column is searched, so German "Welle"
        ' becomes English "Shaft" and English "Shaft" becomes lang1 "Arbre".
        Assert.Equal("Shaft", translate("Welle", "english", ""))
        Assert.Equal("Arbre", translate("Shaft", "lang1", ""))
        ' A text with an apostrophe still finds its row, so the lookup has to quote the single
        ' quote.
        Assert.Equal("Customer's tube", translate("Kunde's Rohr", "english", ""))
        ' "Bolzen" has no dictionary row, so it comes back unchanged.
        Assert.Equal("Bolzen", translate("Bolzen", "english", ""))
        ' Blank text also comes back unchanged.
        Assert.Equal("  ", translate("  ", "english", ""))
        ' A row whose target column is NULL leaves the text as it is.
        Assert.Equal("Maßstab", translate("Maßstab", "english", ""))
        ' The protocol is still open for writing, so it is flushed before Protocol reads the file
        ' from disk.
        theProtFile.Flush()
        ' Only the unknown "Bolzen" is logged; the blank text and the NULL column add nothing to
        ' the protocol.
        Assert.Equal("   keine Übersetzung: Bolzen" & Environment.NewLine, Protocol())
    End Sub

    <Fact>
    Public Sub Translate_SingleLanguage_OnlyTranslatesTextsFoundInThatColumn()
        Start("load")
        ' With "english" as the source column only English texts are found, so the German "Welle"
        ' stays as it is.
        Assert.Equal("Arbre", translate("Shaft", "lang1", "english"))
        Assert.Equal("Welle", translate("Welle", "lang1", "english"))
    End Sub

    <Fact>
    Public Sub GetColumnName_MapsTheFixedAndTheConfiguredLanguages()
        Start("load")
        Assert.Equal("german", getColumnName("Deutsch"))
        Assert.Equal("english", getColumnName("Englisch"))
        ' The one language configured as name_1 in the config maps to the lang1 column.
        Assert.Equal("lang1", getColumnName("Französisch"))
    End Sub

    <Fact>
    Public Sub AddText_QuotesTheTextAndAddsItOnlyOnce()
        Start("load")
        Assert.False(existsWord("O'Brien", "english"))
        addText("O'Brien", "english")
        addText("O'Brien", "english")
        Assert.True(existsWord("O'Brien", "english"))
        ' Exactly one row comes back, so the second addText added nothing; the text lands in both
        ' the german and english columns.
        Assert.Equal({"O'Brien|O'Brien"}, Sql("SELECT german, english FROM tdictionary WHERE english = 'O''Brien'"))
    End Sub

    <Fact>
    Public Sub InsertSearch_FiltersContainsStartsEndsAndExact_AndReadsNullCells()
        Start("load")
        Dim page As New PMHInsert
        page.oDoc = Example.Host.OpenDoc(Drawing)
        page.show()
        Dim p = Example.Host.ActivePage
        Dim list As SldWorks.PropertyManagerPageListbox = p.Control(2, swPropertyManagerPageControlType_e.swControlType_Listbox)
        ' Picks the language by combobox index, types the filter, presses search and returns the
        ' listbox items joined by commas.
        Dim search = Function(language As Integer, filter As String) As String
                         p.Control(14, swPropertyManagerPageControlType_e.swControlType_Combobox).Choose(language)
                         p.Control(3, swPropertyManagerPageControlType_e.swControlType_Textbox).Type(filter)
                         p.Control(4, swPropertyManagerPageControlType_e.swControlType_Button).Press()
                         Return String.Join(",", list.Items)
                     End Function
        Assert.Equal("Welle,Wellenmutter", search(0, "%ELLE%"))
        Assert.Equal("Welle,Wellenmutter", search(0, "wel%"))
        Assert.Equal("Kunde's Rohr", search(0, "%rohr"))
        ' Filters with % match regardless of case, but a filter without % must match exactly, so
        ' "tiefe" finds nothing.
        Assert.Equal("Tiefe", search(0, "Tiefe"))
        Assert.Equal("", search(0, "tiefe"))
        ' Index 2 lists lang1: the five rows with NULL lang1 appear as empty items ahead of the
        ' three filled ones.
        Assert.Equal(",,,,,Arbre,Ecrou,rectifié", search(2, "%"))
        Assert.Equal("Ecrou", search(2, "%crou"))
    End Sub

    <Fact>
    Public Sub InitGlobalVars_TakesDefaultsForMissingKeys()
        ' This config has only a [Security] section, so every other value must come from the
        ' defaults.
        Fresh(config:="[Security]" & vbLf & "LicenceType={1}" & vbLf)
        Assert.Contains("Demolizenz ist abgelaufen!", Start("load"))
        Assert.Equal(2, prefNoOfLanguages)
        Assert.Equal("Englisch", prefLanguages(1).name)
        Assert.Equal("access", prefDataBaseType)
        Assert.Equal(Home & "\log\landman.log", prefLogFileName)
        Assert.Equal(Home & "\data\landman.mdb", prefDatabase)
    End Sub

    <Fact>
    Public Sub Licence_LicenceServerRefusesWithoutTheDongle()
        ' The licence server type needs the USB key, so the start fails and reports that it could
        ' not connect.
        Fresh("Lizenzserver")
        Dim out = Start("load")
        Assert.Contains("USB-Key not found", out)
        Assert.Contains("ConnectToSW: False", out)
    End Sub

End Class
