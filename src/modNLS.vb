''' <summary>
''' Captions of the pages, menus and dialogs. German is the add-in's only language; the captions are
''' set on first use and again by setNLSLanguage() when the add-in connects.
''' </summary>
Module modNLS

    Public lstrTranslate As String
    Public lstrInsert As String
    Public lstrGetText As String
    Public lstrDictionary As String
    Public lstrLanguage As String
    Public lstrOptions As String
    Public lstrLangToInsert As String
    Public lstrInsertMessage As String
    Public lstrTransMessage As String
    Public lstrNewLanguage As String
    Public lstrCreateTiff As String
    Public lstrTransVars As String
    Public lstrTransCompleteDrw As String
    Public lstrProtocol As String
    Public lstrCurLang As String

    Sub New()
        setNLSLanguage()
    End Sub

    Public Sub setNLSLanguage()
        lstrTranslate = "Übersetzen"
        lstrInsert = "Textblock einfügen"
        lstrGetText = "Texte ins Wörterbuch übernehmen"
        lstrDictionary = "Wörterbuch"
        lstrLanguage = "Sprache"
        lstrOptions = "Optionen"
        lstrLangToInsert = "Zielsprache"
        lstrInsertMessage = "Wählen Sie die Texte in der Zeichnung aus, die ins Wörterbuch übernommen werden sollen."
        lstrTransMessage = "Wählen Sie die Zeichnungselemente und die Sprache, in die übersetzt werden soll."
        lstrNewLanguage = "Neue Sprache"
        lstrCreateTiff = "TIFF erzeugen"
        lstrTransVars = "Platzhalter umwandeln"
        lstrTransCompleteDrw = "Alles übersetzen"
        lstrProtocol = "Protokoll anzeigen"
        lstrCurLang = "Aktuelle Sprache"
    End Sub

End Module
