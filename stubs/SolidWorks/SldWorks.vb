' Stand-in for the SolidWorks 2013 API (SldWorks: application, drawing documents, sheets, views,
' annotations, blocks, selection), for running and testing the add-in without the host. It is no CAD
' system: a drawing's annotations are read from a small text file and held in memory.
'
' Drawing file (UTF-8, one element a line, fields split by "|"; "#" lines and blank lines are skipped;
' in a field "\n" is a line break, "\|" a "|" and "\\" a "\"):
'   sheet|<name>                                   a sheet; it is its own first view
'   view|<name>                                    a further view on the current sheet
'   note|<name>|<text>[|<linked property text>]    a note in the current view
'   sfsymbol|<name>|<text>                         a surface-finish symbol (text index 2)
'   table|<name>|<columns>|<cell>|<cell>|...       a table annotation, cells row by row
'   dim|<name>|<above>|<below>|<prefix>|<suffix>   a display dimension's text parts
'   block|<blockname>|<note text>|...              a block definition (whole document) with its notes
'   insert|<name>|<blockname>|<attribute text>|... an instance of a block in the current view
Imports System.Text.RegularExpressions

Namespace SldWorks

    Public Class SldWorks
        ' Host side: what the add-in registered, the pages it made, the page on screen.
        Public ReadOnly Menus As New List(Of String)
        Public ReadOnly Toolbars As New List(Of String)
        Public ReadOnly Pages As New List(Of PropertyManagerPage2)
        Public AddinCallbacks As Object
        Public Cookie As Integer
        Public ActivePage As PropertyManagerPage2
        Private activeDocument As DrawingDoc
        Private ReadOnly theFrame As New Global.SldWorks.Frame
        Private lastToolbarId As Integer

        Public Function RevisionNumber() As String
            ' The revision is a fixed string here, whereas the host returns the revision of the
            ' version that is actually running.
            Return "21.0.0"
        End Function

        Public ReadOnly Property ActiveDoc As Object
            Get
                Return activeDocument
            End Get
        End Property

        Public Function Frame() As Global.SldWorks.Frame
            Return theFrame
        End Function

        Public ReadOnly Property StatusBarText As String
            Get
                Return theFrame.StatusBarText
            End Get
        End Property

        ''' <summary>
        ''' Only stores the callback object and cookie, ignoring ModuleHandle, and always returns
        ''' True; nothing in this stub ever calls the named menu or toolbar callbacks, whereas the
        ''' host calls them on AddinCallbacks when a user picks an item.
        ''' </summary>
        Public Function SetAddinCallbackInfo(ModuleHandle As Integer, AddinCallbacks As Object, Cookie As Integer) As Boolean
            Me.AddinCallbacks = AddinCallbacks
            Me.Cookie = Cookie
            Return True
        End Function

        Public Function AddMenu(DocumentType As Integer, Menu As String, Position As Integer) As Boolean
            Dim entry = "doc" & DocumentType & ": " & Menu
            If Not Menus.Contains(entry) Then Menus.Add(entry)
            Return True
        End Function

        Public Function AddMenuItem2(DocumentType As Integer, Cookie As Integer, MenuItem As String, Position As Integer,
                                     MenuCallback As String, MenuEnableMethod As String, HintString As String) As Boolean
            Menus.Add("doc" & DocumentType & ": " & MenuItem & " -> " & MenuCallback)
            Return True
        End Function

        ' Removes a menu with its items, or a single item ("item@menu").
        Public Function RemoveMenu(DocumentType As Integer, MenuItemString As String, CallbackFcnAndModule As String) As Boolean
            Dim prefix = "doc" & DocumentType & ": "
            Return Menus.RemoveAll(Function(m) m = prefix & MenuItemString OrElse
                                       m.StartsWith(prefix & MenuItemString & " -> ") OrElse
                                       (m.StartsWith(prefix) AndAlso m.Contains("@" & MenuItemString & " -> "))) > 0
        End Function

        Public Function AddToolbar4(Cookie As Integer, Title As String, SmallBitmap As String, LargeBitmap As String,
                                    MenuPosition As Integer, DocumentType As Integer) As Integer
            lastToolbarId += 1
            Toolbars.Add("toolbar " & lastToolbarId & ": " & Title)
            Return lastToolbarId
        End Function

        Public Function AddToolbarCommand2(Cookie As Integer, ToolbarId As Integer, ToolbarIndex As Integer, ButtonCallback As String,
                                           ButtonEnableMethod As String, ToolTip As String, HintString As String) As Boolean
            If Not Toolbars.Exists(Function(t) t.StartsWith("toolbar " & ToolbarId & ": ")) Then Return False
            Toolbars.Add("toolbar " & ToolbarId & " #" & ToolbarIndex & ": " & ToolTip & " -> " & ButtonCallback)
            Return True
        End Function

        Public Function RemoveToolbar2(Cookie As Integer, ToolbarId As Integer) As Boolean
            Return Toolbars.RemoveAll(Function(t) t.StartsWith("toolbar " & ToolbarId & ": ") OrElse
                                          t.StartsWith("toolbar " & ToolbarId & " #")) > 0
        End Function

        Public Function CreatePropertyManagerPage(Title As String, Options As Integer, Handler As Object, ByRef Errors As Integer) As PropertyManagerPage2
            Dim page As New PropertyManagerPage2(Me, Title, Options, TryCast(Handler, SWPublished.IPropertyManagerPage2Handler2))
            Pages.Add(page)
            Errors = 0
            Return page
        End Function

        ' Host side: open a drawing file and make it the active document.
        Public Function OpenDoc(Path As String) As DrawingDoc
            Dim doc As New DrawingDoc
            doc.App = Me
            doc.Load(Path)
            activeDocument = doc
            Return doc
        End Function

        Friend Sub FillSelectionBoxes(doc As ModelDoc)
            If doc IsNot activeDocument Then Return
            For Each p In Pages
                If p.Visible Then p.FillSelectionBoxes(doc.SelectionManager)
            Next
        End Sub
    End Class

    Public Class Frame
        Public StatusBarText As String = ""

        Public Sub SetStatusBarText(Text As String)
            StatusBarText = Text
        End Sub
    End Class

    ' ---------------------------------------------------------------------------------------------
    ' Documents: ModelDoc holds every member; DrawingDoc is the only concrete document.
    ' ---------------------------------------------------------------------------------------------
    Public MustInherit Class ModelDoc
        Friend App As SldWorks
        Friend ReadOnly Sheets As New List(Of SheetData)
        Friend ReadOnly Blocks As New List(Of SketchBlockDefinition)
        Private activeSheet As Integer
        Private filePath As String = ""
        Private ReadOnly selMgr As New SelectionMgr
        Private ReadOnly customInfo As New Dictionary(Of String, String)

        Public ReadOnly Property SelectionManager As SelectionMgr
            Get
                Return selMgr
            End Get
        End Property

        Public ReadOnly Property SketchManager As Global.SldWorks.SketchManager
            Get
                Return New Global.SldWorks.SketchManager(Me)
            End Get
        End Property

        ' The file's absolute path as the host gives it (Windows form: "\" separators).
        Public Function GetPathName() As String
            Return filePath.Replace("/"c, "\"c)
        End Function

        Public Function GetSheetNames() As Object
            Return Sheets.Select(Function(s) s.Name).ToArray()
        End Function

        Public Function ActivateSheet(Name As String) As Boolean
            Dim i = Sheets.FindIndex(Function(s) s.Name = Name)
            If i < 0 Then Return False
            activeSheet = i
            Return True
        End Function

        ' The active sheet's own view, then its further views through View.GetNextView.
        Public Function GetFirstView() As View
            If Sheets.Count = 0 Then Return Nothing
            Return Sheets(activeSheet).Views(0)
        End Function

        ''' <summary>
        ''' No rebuild happens and True is always returned, whereas the host regenerates the
        ''' drawing.
        ''' </summary>
        Public Function EditRebuild() As Boolean
            Return True
        End Function

        Public Function EditRebuild3() As Boolean
            Return EditRebuild()
        End Function

        Public Sub ClearSelection2(All As Boolean)
            selMgr.Items.Clear()
            SelectionChanged(False)
        End Sub

        Public Property CustomInfo2(Configuration As String, FieldName As String) As String
            Get
                Dim v As String = Nothing
                Return If(customInfo.TryGetValue(Configuration & "|" & FieldName, v), v, "")
            End Get
            Set(value As String)
                customInfo(Configuration & "|" & FieldName) = value
            End Set
        End Property

        Public Function AddCustomInfo3(Configuration As String, FieldName As String, FieldType As Integer, FieldValue As String) As Boolean
            If customInfo.ContainsKey(Configuration & "|" & FieldName) Then Return False
            customInfo(Configuration & "|" & FieldName) = FieldValue
            Return True
        End Function

        ' Adds a note with the upper text to the active sheet's own view.
        Public Function InsertNewNote2(UpperText As String, LowerText As String, Leader As Boolean, Arrow As Boolean,
                                       ArrowStyle As Integer, LeaderSide As Integer, Angle As Double, BalloonStyle As Integer,
                                       BalloonFit As Integer, UpperNoteContent As Integer, LowerNoteContent As Integer) As Note
            ' Only UpperText is used: LowerText, leader, arrow, angle and balloon arguments are
            ' ignored, whereas the host draws the note with them.
            If Sheets.Count = 0 Then Return Nothing
            Dim n = 1
            Do While FindItem("Notiz" & n) IsNot Nothing
                n += 1
            Loop
            Dim note As New Note With {.Name = "Notiz" & n, .Txt = UpperText}
            Sheets(activeSheet).Views(0).Add(note)
            Return note
        End Function

        ' Replaces the selected block instances by plain notes (definition notes, then attributes).
        Public Function ExplodeBlockInstance() As Boolean
            Dim done = False
            For Each inst In selMgr.Items.Select(Function(e) e(0)).OfType(Of BlockInstance)().ToList()
                Dim k = 0
                For Each n As Note In inst.Def.Notes.Concat(inst.Attributes)
                    k += 1
                    Dim copy As New Note With {.Name = inst.Name & "_" & k, .Txt = n.Txt, .Linked = n.Linked}
                    inst.View.Items.Insert(inst.View.Items.IndexOf(inst), copy)
                    copy.Owner = inst.View.Items : copy.View = inst.View : copy.Doc = Me
                Next
                inst.View.Items.Remove(inst)
                inst.Def.Instances.Remove(inst)
                done = True
            Next
            ClearSelection2(True)
            Return done
        End Function

        ' A .tif name writes a blank TIFF of the active sheet; any other name writes the drawing file.
        Public Function SaveAs4(Name As String, Version As Integer, Options As Integer, ByRef Errors As Integer, ByRef Warnings As Integer) As Boolean
            Errors = 0 : Warnings = 0
            Dim p = HostPath(Name)
            Try
                ' A TIFF name writes a fixed blank image instead of rendering the sheet as the
                ' host does, and Version is ignored for either kind of file.
                If p.EndsWith(".tif", StringComparison.OrdinalIgnoreCase) OrElse p.EndsWith(".tiff", StringComparison.OrdinalIgnoreCase) Then
                    WriteBlankTiff(p)
                Else
                    Save(p)
                    If (Options And 2) = 0 Then filePath = Path.GetFullPath(p)
                End If
                Return True
            Catch ex As Exception       ' the host reports a bad name or folder in Errors
                Errors = 1
                Return False
            End Try
        End Function

        ' ---- host side ----

        Public Sub Save(Path As String)
            File.WriteAllText(HostPath(Path), ToText(), New UTF8Encoding(False))
        End Sub

        Public Function ToText() As String
            Dim sb As New StringBuilder
            For Each b In Blocks
                sb.AppendLine(JoinFields(New String() {"block", b.Name}.Concat(b.Notes.Cast(Of Note)().Select(Function(n) n.Txt))))
            Next
            For Each s In Sheets
                For Each v In s.Views
                    sb.AppendLine(JoinFields({If(v Is s.Views(0), "sheet", "view"), v.Name}))
                    For Each item As DrawingItem In v.Items
                        sb.AppendLine(JoinFields(item.Fields()))
                    Next
                Next
            Next
            Return sb.ToString()
        End Function

        ' Selects a note, symbol, table, dimension or block instance by name, as a user's click does.
        Public Function SelectByName(Name As String, Append As Boolean) As Boolean
            Dim item = FindItem(Name)
            If item Is Nothing Then Return False
            Return SelectItem(item, Append, 0)
        End Function

        Friend Function SelectItem(item As DrawingItem, append As Boolean, mark As Integer) As Boolean
            If Not append Then selMgr.Items.Clear()
            If Not selMgr.Items.Exists(Function(e) e(0) Is item) Then selMgr.Items.Add({item, item.SelType, mark})
            SelectionChanged(True)
            Return True
        End Function

        Private Sub SelectionChanged(added As Boolean)
            If App IsNot Nothing Then App.FillSelectionBoxes(Me)
            If added Then OnNewSelection()
        End Sub

        Friend Overridable Sub OnNewSelection()
        End Sub

        Friend Function FindItem(name As String) As DrawingItem
            For Each s In Sheets
                For Each v In s.Views
                    For Each item As DrawingItem In v.Items
                        If item.Name = name Then Return item
                    Next
                Next
            Next
            Return Nothing
        End Function

        Friend Sub Load(fileName As String)
            Dim p = Path.GetFullPath(HostPath(fileName))
            Dim sheet As SheetData = Nothing, view As View = Nothing, n = 0
            For Each line In File.ReadAllLines(p, Encoding.UTF8)
                n += 1
                If line.Trim() = "" OrElse line.TrimStart().StartsWith("#") Then Continue For
                Dim f = SplitFields(line)
                Dim fld = Function(i As Integer) If(i < f.Count, f(i), "")
                Dim rest = Function(i As Integer) f.Skip(i).ToList()
                Dim kind = f(0).Trim()
                If kind <> "sheet" AndAlso kind <> "block" AndAlso sheet Is Nothing Then
                    Throw New FormatException(p & " line " & n & ": '" & kind & "' before the first sheet")
                End If
                Select Case kind
                    Case "sheet"
                        sheet = New SheetData With {.Name = fld(1)}
                        Sheets.Add(sheet)
                        view = sheet.AddView(fld(1), Me)
                    Case "view"
                        view = sheet.AddView(fld(1), Me)
                    Case "block"
                        Dim def As New SketchBlockDefinition With {.Name = fld(1)}
                        For Each t In rest(2)
                            def.Notes.Add(New Note With {.Name = def.Name & "_" & (def.Notes.Count + 1), .Txt = t, .Owner = def.Notes, .Doc = Me})
                        Next
                        Blocks.Add(def)
                    Case "note"
                        view.Add(New Note With {.Name = fld(1), .Txt = fld(2), .Linked = If(f.Count > 3, f(3), Nothing)})
                    Case "sfsymbol"
                        Dim sym As New SFSymbol With {.Name = fld(1)}
                        sym.SetText(2, fld(2))
                        view.Add(sym)
                    Case "table"
                        Dim cols As Integer
                        If Not Integer.TryParse(fld(2), cols) OrElse cols < 1 Then Throw New FormatException(p & " line " & n & ": table needs a column count")
                        view.Add(New TableAnnotation With {.Name = fld(1), .Columns = cols, .Cells = rest(3)})
                    Case "dim"
                        Dim d As New DisplayDimension With {.Name = fld(1)}
                        d.SetText(3, fld(2)) : d.SetText(4, fld(3)) : d.SetText(1, fld(4)) : d.SetText(2, fld(5))
                        view.Add(d)
                    Case "insert"
                        Dim def = Blocks.Find(Function(b) b.Name = fld(2))
                        If def Is Nothing Then Throw New FormatException(p & " line " & n & ": unknown block '" & fld(2) & "'")
                        Dim inst As New SketchBlockInstance With {.Name = fld(1), .Def = def}
                        For Each t In rest(3)
                            inst.Attributes.Add(New Note With {.Name = inst.Name & "_" & (inst.Attributes.Count + 1), .Txt = t, .Owner = inst.Attributes, .Doc = Me})
                        Next
                        def.Instances.Add(inst)
                        view.Add(inst)
                    Case Else
                        Throw New FormatException(p & " line " & n & ": unknown element '" & kind & "'")
                End Select
            Next
            filePath = p
        End Sub

        Friend Shared Function HostPath(p As String) As String
            Return If(Path.DirectorySeparatorChar = "\"c, p, p.Replace("\"c, "/"c))
        End Function

        Private Shared Function SplitFields(line As String) As List(Of String)
            Dim fields As New List(Of String), cur As New StringBuilder, i = 0
            Do While i < line.Length
                Dim c = line(i)
                If c = "\"c AndAlso i + 1 < line.Length Then
                    i += 1
                    cur.Append(If(line(i) = "n"c, vbCrLf, line(i).ToString()))
                ElseIf c = "|"c Then
                    fields.Add(cur.ToString()) : cur.Clear()
                Else
                    cur.Append(c)
                End If
                i += 1
            Loop
            fields.Add(cur.ToString())
            Return fields
        End Function

        Private Shared Function JoinFields(fields As IEnumerable(Of String)) As String
            Return String.Join("|", fields.Select(Function(s) If(s, "").Replace("\", "\\").Replace("|", "\|").Replace(vbCrLf, "\n").Replace(vbLf, "\n")))
        End Function

        ' A blank (white) 8 x 8 grey-scale baseline TIFF, uncompressed, little-endian.
        Private Shared Sub WriteBlankTiff(p As String)
            Using w As New BinaryWriter(File.Create(p))
                w.Write(New Byte() {&H49, &H49, 42, 0}) : w.Write(8)
                Dim tags = {{256, 3, 8}, {257, 3, 8}, {258, 3, 8}, {259, 3, 1}, {262, 3, 1}, {273, 4, 174},
                            {277, 3, 1}, {278, 3, 8}, {279, 4, 64}, {282, 5, 158}, {283, 5, 166}, {296, 3, 2}}
                w.Write(CShort(tags.GetLength(0)))
                For t = 0 To tags.GetLength(0) - 1
                    w.Write(CUShort(tags(t, 0))) : w.Write(CShort(tags(t, 1))) : w.Write(1)
                    If tags(t, 1) = 3 Then w.Write(CShort(tags(t, 2))) : w.Write(CShort(0)) Else w.Write(tags(t, 2))
                Next
                w.Write(0)
                w.Write(72) : w.Write(1) : w.Write(72) : w.Write(1)
                For i = 1 To 64
                    w.Write(CByte(255))
                Next
            End Using
        End Sub
    End Class

    Public MustInherit Class ModelDoc2
        Inherits ModelDoc
    End Class

    Public Class DrawingDoc
        Inherits ModelDoc2

        ' Raised on every new selection, as the host does.
        Public Event NewSelectionNotify()

        Friend Overrides Sub OnNewSelection()
            RaiseEvent NewSelectionNotify()
        End Sub
    End Class

    Friend Class SheetData
        Friend Name As String
        Friend ReadOnly Views As New List(Of View)

        Friend Function AddView(name As String, doc As ModelDoc) As View
            Dim v As New View With {.Name = name, .Sheet = Me, .Doc = doc}
            Views.Add(v)
            Return v
        End Function
    End Class

    Public Class View
        Friend Name As String
        Friend Sheet As SheetData
        Friend Doc As ModelDoc
        Friend ReadOnly Items As New List(Of Object)

        Friend Sub Add(item As DrawingItem)
            item.Owner = Items : item.View = Me : item.Doc = Doc
            Items.Add(item)
        End Sub

        Public Function GetNextView() As View
            Dim i = Sheet.Views.IndexOf(Me) + 1
            Return If(i < Sheet.Views.Count, Sheet.Views(i), Nothing)
        End Function

        Public Function GetFirstNote() As Note
            Return DrawingItem.NextOf(Of Note)(Items, Nothing)
        End Function

        Public Function GetFirstSFSymbol() As SFSymbol
            Return DrawingItem.NextOf(Of SFSymbol)(Items, Nothing)
        End Function

        Public Function GetFirstTableAnnotation() As TableAnnotation
            Return DrawingItem.NextOf(Of TableAnnotation)(Items, Nothing)
        End Function

        Public Function GetFirstDisplayDimension5() As DisplayDimension
            Return DrawingItem.NextOf(Of DisplayDimension)(Items, Nothing)
        End Function

        Public Function GetFirstBlockInstance() As BlockInstance
            Return DrawingItem.NextOf(Of BlockInstance)(Items, Nothing)
        End Function
    End Class

    ' Not a host type: the common part of this stand-in's annotations.
    Public MustInherit Class DrawingItem
        Friend Name As String
        Friend Doc As ModelDoc
        Friend View As View
        Friend Owner As IList

        Friend MustOverride ReadOnly Property SelType As Integer
        Friend MustOverride Function Fields() As IEnumerable(Of String)

        Public Function GetName() As String
            Return Name
        End Function

        Public Function GetAnnotation() As Annotation
            Return New Annotation(Me)
        End Function

        Friend Shared Function NextOf(Of T As Class)(list As IList, after As Object) As T
            For i = If(after Is Nothing, 0, list.IndexOf(after) + 1) To list.Count - 1
                If TypeOf list(i) Is T Then Return DirectCast(list(i), T)
            Next
            Return Nothing
        End Function
    End Class

    Public Class Note
        Inherits DrawingItem
        Friend Txt As String = ""
        Friend Linked As String     ' Nothing: the note is linked to no property

        Friend Overrides ReadOnly Property SelType As Integer = 15

        Public Function GetText() As String
            Return Txt
        End Function

        Public Function SetText(Text As String) As Boolean
            Txt = Text
            Return True
        End Function

        ' The note's text with its property links; a note without links gives its plain text.
        Public Property PropertyLinkedText As String
            Get
                Return If(Linked, Txt)
            End Get
            Set(value As String)
                If Linked Is Nothing Then Txt = value Else Linked = value
            End Set
        End Property

        Public Function GetNext() As Note
            Return NextOf(Of Note)(Owner, Me)
        End Function

        Friend Overrides Function Fields() As IEnumerable(Of String)
            Return If(Linked Is Nothing, {"note", Name, Txt}, {"note", Name, Txt, Linked})
        End Function
    End Class

    Public Class SFSymbol
        Inherits DrawingItem
        Private ReadOnly texts As New Dictionary(Of Integer, String)

        Friend Overrides ReadOnly Property SelType As Integer = 35

        Public Function GetText(Index As Integer) As String
            Dim t As String = Nothing
            Return If(texts.TryGetValue(Index, t), t, "")
        End Function

        Public Function SetText(Index As Integer, Text As String) As Boolean
            texts(Index) = Text
            Return True
        End Function

        Public Function GetNext() As SFSymbol
            Return NextOf(Of SFSymbol)(Owner, Me)
        End Function

        Friend Overrides Function Fields() As IEnumerable(Of String)
            Return {"sfsymbol", Name, GetText(2)}
        End Function
    End Class

    Public Class TableAnnotation
        Inherits DrawingItem
        Friend Columns As Integer
        Friend Cells As List(Of String)

        Friend Overrides ReadOnly Property SelType As Integer = 98

        Public ReadOnly Property ColumnCount As Integer
            Get
                Return Columns
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return (Cells.Count + Columns - 1) \ Columns
            End Get
        End Property

        Public Property Text(Row As Integer, Column As Integer) As String
            Get
                If Row < 0 OrElse Column < 0 OrElse Column >= Columns OrElse Row >= RowCount Then Throw New ArgumentOutOfRangeException()
                Dim i = Row * Columns + Column
                Return If(i < Cells.Count, Cells(i), "")
            End Get
            Set(value As String)
                If Row < 0 OrElse Column < 0 OrElse Column >= Columns OrElse Row >= RowCount Then Throw New ArgumentOutOfRangeException()
                Dim i = Row * Columns + Column
                Do While Cells.Count <= i
                    Cells.Add("")
                Loop
                Cells(i) = value
            End Set
        End Property

        Public Function GetNext() As TableAnnotation
            Return NextOf(Of TableAnnotation)(Owner, Me)
        End Function

        Friend Overrides Function Fields() As IEnumerable(Of String)
            Return {"table", Name, CStr(Columns)}.Concat(Cells)
        End Function
    End Class

    ' Excel-based bill of materials; a drawing file holds none.
    Public Class BomTable
    End Class

    Public Class DisplayDimension
        Inherits DrawingItem
        Private ReadOnly parts(8) As String

        Friend Overrides ReadOnly Property SelType As Integer = 14

        ' WhichText: swDimensionTextParts_e (1 prefix, 2 suffix, 3 callout above, 4 callout below).
        Public Function GetText(WhichText As Integer) As String
            Return If(parts(WhichText), "")
        End Function

        Public Function SetText(WhichText As Integer, Text As String) As Boolean
            parts(WhichText) = Text
            Return True
        End Function

        ' Splits a text part so that every "<...>" value is an item of its own.
        Public Function GetTextFormatItems(WhichText As Integer, ByRef Items As Object, ByRef Properties As Object) As Integer
            Dim list = Regex.Split(GetText(WhichText), "(<[^<>]*>)").Where(Function(s) s <> "").ToArray()
            Items = list
            Properties = New Object(list.Length - 1) {}
            Return list.Length
        End Function

        Public Function GetDimension() As Dimension
            Return New Dimension With {.Name = Name}
        End Function

        Public Function GetNext3() As DisplayDimension
            Return NextOf(Of DisplayDimension)(Owner, Me)
        End Function

        Friend Overrides Function Fields() As IEnumerable(Of String)
            Return {"dim", Name, GetText(3), GetText(4), GetText(1), GetText(2)}
        End Function
    End Class

    Public Class Dimension
        Public Name As String
    End Class

    Public Class Annotation
        Private ReadOnly owner As DrawingItem

        Friend Sub New(owner As DrawingItem)
            Me.owner = owner
        End Sub

        Public Function GetName() As String
            Return owner.Name
        End Function

        Public Function Select3(Append As Boolean, Data As Object) As Boolean
            If owner.Doc Is Nothing Then Return False
            Dim sd = TryCast(Data, SelectData)
            Return owner.Doc.SelectItem(owner, Append, If(sd Is Nothing, 0, sd.Mark))
        End Function
    End Class

    ' A block instance; the objects are SketchBlockInstance, so both kinds of check pass.
    Public Class BlockInstance
        Inherits DrawingItem
        Friend Def As SketchBlockDefinition
        Friend ReadOnly Attributes As New List(Of Object)

        Friend Overrides ReadOnly Property SelType As Integer = 114 ' selected as a sketch block instance

        Public ReadOnly Property Definition As SketchBlockDefinition
            Get
                Return Def
            End Get
        End Property

        Public Function GetAttributes() As Object
            Return If(Attributes.Count = 0, Nothing, Attributes.ToArray())
        End Function

        Public Function GetNext() As BlockInstance
            Return NextOf(Of BlockInstance)(Owner, Me)
        End Function

        Friend Overrides Function Fields() As IEnumerable(Of String)
            Return {"insert", Name, Def.Name}.Concat(Attributes.Cast(Of Note)().Select(Function(n) n.Txt))
        End Function
    End Class

    Public Class SketchBlockInstance
        Inherits BlockInstance
    End Class

    Public Class SketchBlockDefinition
        Friend Name As String
        Friend ReadOnly Notes As New List(Of Object)
        Friend ReadOnly Instances As New List(Of Object)

        Public Function GetNotes() As Object
            Return If(Notes.Count = 0, Nothing, Notes.ToArray())
        End Function

        Public Function GetInstances() As Object
            Return If(Instances.Count = 0, Nothing, Instances.ToArray())
        End Function
    End Class

    Public Class SketchManager
        Private ReadOnly doc As ModelDoc

        Friend Sub New(doc As ModelDoc)
            Me.doc = doc
        End Sub

        Public Function GetSketchBlockDefinitions() As Object
            Return If(doc.Blocks.Count = 0, Nothing, doc.Blocks.ToArray())
        End Function
    End Class

    Public Class SelectData
        Public Mark As Integer
    End Class

    ' Indexes are 1-based, as in the host.
    Public Class SelectionMgr
        Friend ReadOnly Items As New List(Of Object())     ' {object, type, mark}

        Public Function GetSelectedObjectCount() As Integer
            Return Items.Count
        End Function

        Public Function GetSelectedObjectType2(Index As Integer) As Integer
            Return If(Index >= 1 AndAlso Index <= Items.Count, CInt(Items(Index - 1)(1)), 0)
        End Function

        ''' <summary>
        ''' Mark is ignored here, whereas in the host a Mark other than -1 makes Index count only
        ''' the selected objects carrying that mark.
        ''' </summary>
        Public Function GetSelectedObjectType3(Index As Integer, Mark As Integer) As Integer
            Return GetSelectedObjectType2(Index)
        End Function

        Public Function GetSelectedObject5(Index As Integer) As Object
            Return If(Index >= 1 AndAlso Index <= Items.Count, Items(Index - 1)(0), Nothing)
        End Function

        Public Function CreateSelectData() As SelectData
            Return New SelectData
        End Function
    End Class

End Namespace
