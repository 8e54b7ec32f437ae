' Stand-in for the SolidWorks 2013 API (SldWorks: property manager pages, group boxes and controls),
' for running and testing the add-in without the host. The host-side members (Control, Choose, Click,
' Type, Press, ToText) do what a user does on the page and call the add-in's
' handler as the host does.
Namespace SldWorks

    Public Class PropertyManagerPage2
        Public ReadOnly Title As String
        Public ReadOnly Options As Integer
        Public ReadOnly Groups As New List(Of PropertyManagerPageGroup)
        Public ReadOnly Controls As New List(Of PropertyManagerPageControl)
        Public Message As String = ""
        Public Visible As Boolean
        Friend ReadOnly App As SldWorks
        Friend ReadOnly Handler As SWPublished.IPropertyManagerPage2Handler2

        Friend Sub New(app As SldWorks, title As String, options As Integer, handler As SWPublished.IPropertyManagerPage2Handler2)
            Me.App = app : Me.Title = title : Me.Options = options : Me.Handler = handler
        End Sub

        Public Function AddGroupBox(Id As Integer, Caption As String, Options As Integer) As PropertyManagerPageGroup
            Dim g As New PropertyManagerPageGroup With {.Id = Id, .Caption = Caption, .Page = Me,
                .Visible = (Options And 4) <> 0, .Expanded = (Options And 8) <> 0}
            Groups.Add(g)
            Return g
        End Function

        ''' <summary>
        ''' The Visibility argument is ignored and the call always returns True. In SolidWorks that
        ''' argument decides how the page's message box is shown (swMessageBoxVisibility_e); here
        ''' the text is only kept for ToText.
        ''' </summary>
        Public Function SetMessage(Message As String, Visibility As Integer) As Boolean
            Me.Message = Message
            Return True
        End Function

        ' Shows the page; its selection boxes take up what is already selected.
        Public Function Show() As Integer
            Visible = True
            App.ActivePage = Me
            Dim doc = TryCast(App.ActiveDoc, ModelDoc)
            If doc IsNot Nothing Then FillSelectionBoxes(doc.SelectionManager)
            Return 0
        End Function

        ' Closes the page as its OK (True) or Cancel button does: OnClose(reason), then AfterClose.
        Public Sub Close(Okay As Boolean)
            If Not Visible Then Return
            If Handler IsNot Nothing Then Handler.OnClose(If(Okay, 1, 2))
            Visible = False
            If App.ActivePage Is Me Then App.ActivePage = Nothing
            If Handler IsNot Nothing Then Handler.AfterClose()
        End Sub

        ' ---- host side ----

        ' The last control with this id and type (swPropertyManagerPageControlType_e).
        Public Function Control(Id As Integer, ControlType As Integer) As Object
            Return Controls.FindLast(Function(c) c.Id = Id AndAlso c.ControlType = ControlType)
        End Function

        ' The last control with this caption.
        Public Function Control(Caption As String) As Object
            Return Controls.FindLast(Function(c) c.Caption = Caption)
        End Function

        Public Function ToText() As String
            Dim sb As New StringBuilder
            sb.AppendLine("page '" & Title & "'" & If(Visible, " (shown)", ""))
            If Message <> "" Then sb.AppendLine("  message: " & Message)
            For Each g In Groups
                sb.AppendLine("  group " & g.Id & " '" & g.Caption & "'" & If(g.Expanded, " expanded", " collapsed"))
                For Each c In Controls.Where(Function(x) x.Group Is g)
                    sb.AppendLine("    " & c.Describe())
                Next
            Next
            Return sb.ToString()
        End Function

        ' A selection box counts the selected objects its filters accept (all, when it has none).
        Friend Sub FillSelectionBoxes(mgr As SelectionMgr)
            For Each box In Controls.OfType(Of PropertyManagerPageSelectionbox)()
                Dim n = mgr.Items.Where(Function(e) box.Filters.Count = 0 OrElse box.Filters.Contains(CInt(e(1)))).Count()
                If n <> box.selCount Then
                    box.selCount = n
                    If Handler IsNot Nothing Then Handler.OnSelectionboxListChanged(box.Id, n)
                End If
            Next
        End Sub
    End Class

    Public Class PropertyManagerPageGroup
        Public Id As Integer
        Public Caption As String
        Public Expanded As Boolean
        Public Visible As Boolean
        Friend Page As PropertyManagerPage2

        Public Function AddControl(Id As Integer, ControlType As Integer, Caption As String, LeftAlign As Integer, Options As Integer, Tip As String) As Object
            Dim c As PropertyManagerPageControl
            Select Case ControlType
                Case 1 : c = New PropertyManagerPageLabel
                Case 2 : c = New PropertyManagerPageCheckbox
                Case 3 : c = New PropertyManagerPageButton
                Case 4 : c = New PropertyManagerPageOption
                Case 5 : c = New PropertyManagerPageTextbox
                Case 6 : c = New PropertyManagerPageListbox
                Case 7 : c = New PropertyManagerPageCombobox
                Case 9 : c = New PropertyManagerPageSelectionbox
                ' Type codes without a case here, such as the number box (8), get a plain control
                ' with no state and no events in this stub. SolidWorks instead returns a control
                ' of the requested type.
                Case Else : c = New PropertyManagerPageControl
            End Select
            c.Id = Id : c.ControlType = ControlType : c.Caption = Caption : c.Tip = Tip : c.Group = Me
            c.Visible = (Options And 1) <> 0 : c.Enabled = (Options And 2) <> 0
            Page.Controls.Add(c)
            Return c
        End Function
    End Class

    Public Class PropertyManagerPageControl
        Public Id As Integer
        Public ControlType As Integer
        Public Caption As String
        Public Tip As String
        Public Enabled As Boolean
        Public Visible As Boolean
        Public Group As PropertyManagerPageGroup

        Protected ReadOnly Property Handler As SWPublished.IPropertyManagerPage2Handler2
            Get
                Return Group.Page.Handler
            End Get
        End Property

        Friend Function Describe() As String
            Dim kinds = {"control", "label", "checkbox", "button", "option", "textbox", "listbox", "combobox", "numberbox", "selectionbox"}
            Return If(ControlType > 0 AndAlso ControlType < kinds.Length, kinds(ControlType), "control") & " " & Id & " '" & Caption & "'" & State()
        End Function

        Protected Overridable Function State() As String
            Return ""
        End Function
    End Class

    Public Class PropertyManagerPageLabel
        Inherits PropertyManagerPageControl
        Public Style As Integer

        Protected Overrides Function State() As String
            Return If(Style <> 0, " style " & Style, "")
        End Function
    End Class

    Public Class PropertyManagerPageButton
        Inherits PropertyManagerPageControl

        Public Sub Press()
            If Handler IsNot Nothing Then Handler.OnButtonPress(Id)
        End Sub
    End Class

    Public Class PropertyManagerPageCheckbox
        Inherits PropertyManagerPageControl
        Public Checked As Boolean

        Public Sub Click(Checked As Boolean)
            Me.Checked = Checked
            If Handler IsNot Nothing Then Handler.OnCheckboxCheck(Id, Checked)
        End Sub

        Protected Overrides Function State() As String
            Return If(Checked, " [x]", " [ ]")
        End Function
    End Class

    Public Class PropertyManagerPageOption
        Inherits PropertyManagerPageControl
        Public Checked As Boolean

        Protected Overrides Function State() As String
            Return If(Checked, " (o)", " ( )")
        End Function
    End Class

    Public Class PropertyManagerPageTextbox
        Inherits PropertyManagerPageControl
        Public Text As String = ""

        Public Sub [Type](Text As String)
            Me.Text = Text
            If Handler IsNot Nothing Then Handler.OnTextboxChanged(Id, Text)
        End Sub

        Protected Overrides Function State() As String
            Return " text '" & Text & "'"
        End Function
    End Class

    ' Not a host type: the item list that combo boxes and list boxes share.
    Public MustInherit Class PropertyManagerPageItemList
        Inherits PropertyManagerPageControl
        Public ReadOnly Items As New List(Of String)
        Private current As Short = -1

        ' -1: nothing chosen.
        Public Property CurrentSelection As Short
            Get
                Return current
            End Get
            Set(value As Short)
                current = If(value >= 0 AndAlso value < Items.Count, value, CShort(-1))
            End Set
        End Property

        Public ReadOnly Property ItemCount As Short
            Get
                Return CShort(Items.Count)
            End Get
        End Property

        ' A text or an array of texts; DBNull and Nothing become "".
        Public Sub AddItems(Texts As Object)
            Dim arr = TryCast(Texts, Array)
            If arr Is Nothing Then arr = New Object() {Texts}
            For Each t In arr
                Items.Add(If(t Is Nothing OrElse TypeOf t Is DBNull, "", CStr(t)))
            Next
        End Sub

        Public Sub Clear()
            Items.Clear()
            current = -1
        End Sub

        ' Index -1: the chosen item. Out of range: "".
        Public Function ItemText(Index As Short) As String
            Dim i = If(Index = -1, current, Index)
            Return If(i >= 0 AndAlso i < Items.Count, Items(i), "")
        End Function

        ' Host side: the user chooses an item.
        Public Sub Choose(Index As Integer)
            CurrentSelection = CShort(Index)
            If Handler IsNot Nothing Then Changed(current)
        End Sub

        Protected MustOverride Sub Changed(index As Integer)

        Protected Overrides Function State() As String
            Return " [" & String.Join(", ", Items.Select(Function(t, i) If(i = current, "*", "") & t)) & "]"
        End Function
    End Class

    Public Class PropertyManagerPageCombobox
        Inherits PropertyManagerPageItemList

        Protected Overrides Sub Changed(index As Integer)
            Handler.OnComboboxSelectionChanged(Id, index)
        End Sub
    End Class

    Public Class PropertyManagerPageListbox
        Inherits PropertyManagerPageItemList
        Public Height As Integer

        Protected Overrides Sub Changed(index As Integer)
            Handler.OnListboxSelectionChanged(Id, index)
        End Sub
    End Class

    Public Class PropertyManagerPageSelectionbox
        Inherits PropertyManagerPageControl
        Public Height As Integer
        Public ReadOnly Filters As New List(Of Integer)
        Friend selCount As Integer

        ' Selection type codes (swSelectType_e) the box accepts.
        Public Function SetSelectionFilters(Filters As Object) As Boolean
            Me.Filters.Clear()
            For Each f In CType(Filters, IEnumerable)
                Me.Filters.Add(CInt(f))
            Next
            Return True
        End Function

        Public ReadOnly Property ItemCount As Integer
            Get
                Return selCount
            End Get
        End Property

        Protected Overrides Function State() As String
            Return " items " & selCount & If(Filters.Count > 0, " filters " & String.Join(",", Filters), "")
        End Function
    End Class

End Namespace
