' The example host: it plays SolidWorks' part for the add-in and no more. It creates the host stand-in
' (stubs/SolidWorks), the add-in class LANDMAN, and calls ConnectToSW as the host does when it loads
' the add-in; the licence check refuses here (Demoversion without a trial counter). Behind the check it
' runs one job as the host would after a successful load: it opens the page, the dialog or the menu
' callback, applies the user's choices given on the command line in their order, closes the page with
' OK and prints what the job did. Modal windows (messages, dictionary, entry form, about box) are
' answered by a timer, as a user would answer them.
'
'   Example load | unload | register | unregister | info | help
'   Example dictionary [add=<texts>] [change=<row>:<texts>] [delete=<row>] ...
'   Example translate | translatefeat | insert | addword | properties <drawing file> [choices] ...
'
' <texts> are the entry form's fields in the configured language order, split by ";". Choices on a page:
'   select=<name>       select that drawing element (as a click in the drawing)
'   lang=<language>     target language (translate), insert language (insert), language (addword)
'   all | notall        "Alles übersetzen"        single=<language>  "Einzelne Sprache"
'   tiff                "TIFF erzeugen"           protocol           "Protokoll anzeigen"
'   props               "Platzhalter umwandeln"   cancel             close with Cancel, not OK
'   range=<range>  show=<language>  filter=<text>  search  item=<text>   the text block page
Imports System.Windows.Forms
Imports SldWorks
Imports SwConst
Imports LANDMAN

Public Module Example

    Public Host As SldWorks.SldWorks
    Public AddIn As LANDMAN.LANDMAN
    Public Doc As DrawingDoc
    Public ReadOnly Output As New System.Text.StringBuilder
    Private ReadOnly pending As New Queue(Of String)
    Private entryTexts As String
    Private WithEvents answer As New Timer With {.Interval = 100}

    Function Main(ByVal args() As String) As Integer
        If args.Length = 0 Then
            Console.WriteLine("Example load|unload|register|unregister|info|help|dictionary|translate|translatefeat|insert|addword|properties [...]")
            Return 2
        End If
        Run(args)
        Return 0
    End Function

    Public Sub Say(ByVal text As String)
        Console.WriteLine(text)
        Output.AppendLine(text)
    End Sub

    Public Sub Run(ByVal args() As String)
        Dim cmd = args(0).ToLower()
        Dim choices = args.Skip(1).ToList()
        Output.Clear()
        ' Started anew on this thread: the timer ticks in the message loop of the thread that started it.
        answer.Stop()
        answer.Start()
        ' The key as RegisterFunction writes it (doubled backslashes and all).
        Dim addinKey = "SOFTWARE\\SolidWorks\\SolidWorks 2013\\Addins\\{" & GetType(LANDMAN.LANDMAN).GUID.ToString() & "}"
        If cmd = "register" Or cmd = "unregister" Then
            ' As the registration tool does with the add-in's ComRegisterFunction / ComUnregisterFunction.
            If cmd = "register" Then LANDMAN.LANDMAN.RegisterFunction(GetType(LANDMAN.LANDMAN)) Else LANDMAN.LANDMAN.UnregisterFunction(GetType(LANDMAN.LANDMAN))
            Dim key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(addinKey)
            If key Is Nothing Then Say("HKLM\" & addinKey & ": nicht vorhanden") Else Say("HKLM\" & addinKey & ": " & String.Join(", ", key.GetValueNames().Select(Function(n) If(n = "", "(Standard)", n) & "=" & CStr(key.GetValue(n)))))
            Return
        End If

        Host = New SldWorks.SldWorks
        AddIn = New LANDMAN.LANDMAN
        Doc = Nothing
        Say("ConnectToSW: " & AddIn.ConnectToSW(Host, 1))
        If cmd <> "dictionary" And choices.Count > 0 AndAlso Not choices(0).Contains("=") Then
            Doc = Host.OpenDoc(choices(0))
            choices.RemoveAt(0)
        End If

        ' Behind the licence check, as the host after a successful load.
        Select Case cmd
            Case "load"
                Using log As New IO.StreamReader(New IO.FileStream(prefLogFileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
                    Say(log.ReadToEnd())
                End Using
            Case "unload"
                AddIn.DisconnectFromSW()
                Say("Menüs: " & Host.Menus.Count & ", Symbolleisten: " & Host.Toolbars.Count)
            Case "translate", "translatefeat", "insert", "addword"
                Dim page As Object = Nothing
                Select Case cmd
                    Case "translate" : page = New PMHTranslate
                    Case "translatefeat" : page = New PMHTranslateFeat
                    Case "insert" : page = New PMHInsert
                    Case "addword" : page = New PMHAddWord
                End Select
                page.oDoc = Doc
                page.show()
                OnPage(choices)
            Case "dictionary"
                choices.ForEach(AddressOf pending.Enqueue)
                AddIn.anDictionary()
            Case "info"
                AddIn.anInfo()
            Case "help"
                AddIn.anHelp()
            Case "properties"
                choices.ForEach(Sub(c) Doc.SelectByName(c.Substring(c.IndexOf("=") + 1), True))
                AddIn.anProperties()
        End Select
        If Doc IsNot Nothing Then Say(Doc.ToText())
    End Sub

    ' The user's choices on the open page, then OK (or Cancel).
    Private Sub OnPage(ByVal choices As List(Of String))
        Dim page = Host.ActivePage
        Dim okay = True
        For Each c In choices
            Dim key = c.Split("="c)(0).ToLower()
            Dim value = c.Substring(Math.Min(c.Length, key.Length + 1))
            Select Case key
                Case "select" : Doc.SelectByName(value, True)
                Case "lang" : Choose(page.Control(13, swPropertyManagerPageControlType_e.swControlType_Combobox), value)
                Case "show" : Choose(page.Control(14, swPropertyManagerPageControlType_e.swControlType_Combobox), value)
                Case "range" : Choose(page.Control(100, swPropertyManagerPageControlType_e.swControlType_Combobox), value)
                Case "item" : Choose(page.Control(2, swPropertyManagerPageControlType_e.swControlType_Listbox), value)
                Case "all", "notall" : page.Control(13, swPropertyManagerPageControlType_e.swControlType_Checkbox).Click(key = "all")
                Case "single"
                    page.Control(14, swPropertyManagerPageControlType_e.swControlType_Checkbox).Click(True)
                    Choose(page.Control(15, swPropertyManagerPageControlType_e.swControlType_Combobox), value)
                Case "tiff" : page.Control(15, swPropertyManagerPageControlType_e.swControlType_Checkbox).Click(True)
                Case "protocol" : page.Control(12, swPropertyManagerPageControlType_e.swControlType_Checkbox).Click(True)
                Case "props" : page.Control(lstrTransVars).Click(True)
                Case "filter" : page.Control(3, swPropertyManagerPageControlType_e.swControlType_Textbox).Type(value)
                Case "search" : page.Control(4, swPropertyManagerPageControlType_e.swControlType_Button).Press()
                Case "cancel" : okay = False
                Case Else : Throw New ArgumentException("unbekannte Auswahl: " & c)
            End Select
        Next
        Say(page.ToText())
        page.Close(okay)
    End Sub

    Private Sub Choose(ByVal list As Object, ByVal text As String)
        Dim i As Integer = list.Items.IndexOf(text)
        If i < 0 Then Throw New ArgumentException("'" & text & "' steht nicht in der Liste: " & String.Join(", ", list.Items))
        list.Choose(i)
    End Sub

    ' Answers the window on top: a message is read and closed, the dictionary dialog and the entry
    ' form get the pending actions and texts, the about box is read and closed.
    Private Sub Answer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answer.Tick
        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible)
        If f Is Nothing Then Return
        Select Case f.Name
            Case "Dialog"
                Dim grid = CType(f.Controls.Find("DataGridView1", True)(0), DataGridView)
                ' Mono's DataGridView keeps no rows after the TableAdapter's Fill resets the table (a Mono
                ' defect, not the add-in's): the grid is bound anew before it is read.
                Dim source = grid.DataSource
                grid.DataSource = Nothing
                grid.DataSource = source
                Say(GridText(grid))
                If pending.Count = 0 Then
                    Click(f, "OKButton")
                    Return
                End If
                Dim action = pending.Dequeue()
                Dim key = action.Split("="c)(0)
                Dim value = action.Substring(Math.Min(action.Length, key.Length + 1))
                Say("> " & action)
                If key <> "add" Then
                    grid.CurrentCell = grid.Rows(CInt(value.Split(":"c)(0)) - 1).Cells(0)
                    value = value.Substring(value.IndexOf(":") + 1)
                End If
                entryTexts = value
                Click(f, If(key = "add", "btnIns", If(key = "change", "btnUpd", "btnDel")))
            Case "frmEntry"
                Dim texts = If(entryTexts, "").Split(";"c)
                Dim fields As New List(Of String)
                For i = 0 To prefNoOfLanguages - 1
                    Dim box = f.Controls.Find("_txt_" & i, False)(0)
                    If entryTexts IsNot Nothing And i < texts.Length Then box.Text = texts(i)
                    fields.Add(prefLanguages(i).name & "=" & box.Text)
                Next
                entryTexts = Nothing
                Say("Eintrag: " & String.Join("; ", fields))
                Click(f, "btnSave")
            Case Else
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Say("[" & f.Text & "] " & If(text Is Nothing, String.Join(" / ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)), text.GetValue(f)))
                f.Close()
        End Select
    End Sub

    ' The click comes after this tick: a timer does not tick again while its handler runs, and the
    ' click may open a further modal window that needs answering.
    Private Sub Click(ByVal f As Form, ByVal button As String)
        f.BeginInvoke(New MethodInvoker(AddressOf CType(f.Controls.Find(button, True)(0), Button).PerformClick))
    End Sub

    Private Function GridText(ByVal grid As DataGridView) As String
        Dim cols = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).ToList()
        Dim sb As New System.Text.StringBuilder("Wörterbuch: " & String.Join(" | ", cols.Select(Function(c) c.HeaderText)) & vbLf)
        For Each row As DataGridViewRow In grid.Rows
            If Not row.IsNewRow AndAlso Not CType(row.DataBoundItem, Data.DataRowView).IsNew Then sb.AppendLine("  " & row.Index + 1 & ": " & String.Join(" | ", cols.Select(Function(c) CStr(If(IsDBNull(row.Cells(c.Index).Value), "", row.Cells(c.Index).Value)))))
        Next
        Return sb.ToString().TrimEnd()
    End Function

End Module
