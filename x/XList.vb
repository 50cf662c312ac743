''' <summary>
''' A list box that can also show as a drop-down list, scroll sideways inside a box of its Width, and
''' put the items that name the same OptGroup attribute under one optgroup.
''' </summary>
Public Class XList
    Inherits ListBox

    Public Property XListType() As XListType
        Get
            Return If(ViewState("XListType"), XListType.ListBox)
        End Get
        Set(ByVal Value As XListType)
            ViewState("XListType") = Value
        End Set
    End Property

    Public Property EnableHScroll() As Boolean
        Get
            Return If(ViewState("EnableHScroll"), False)
        End Get
        Set(ByVal Value As Boolean)
            ViewState("EnableHScroll") = Value
        End Set
    End Property

    Public Property EnableOptGroups() As Boolean
        Get
            Return If(ViewState("EnableOptGroups"), False)
        End Get
        Set(ByVal Value As Boolean)
            ViewState("EnableOptGroups") = Value
        End Set
    End Property

    Private ReadOnly Property Scrolls() As Boolean
        Get
            Return Me.XListType = XListType.ListBox AndAlso Me.EnableHScroll
        End Get
    End Property

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        If Me.Scrolls Then
            writer.AddStyleAttribute(HtmlTextWriterStyle.OverflowX, "auto")
            If Not Me.Width.IsEmpty Then
                writer.AddStyleAttribute(HtmlTextWriterStyle.Width, Me.Width.ToString)
            End If
            writer.RenderBeginTag(HtmlTextWriterTag.Div)
            MyBase.Render(writer)
            writer.RenderEndTag()
        Else
            MyBase.Render(writer)
        End If
    End Sub

    ''' <summary>
    ''' A drop-down list is a select of one row. A scrolling list box leaves its Width to the box
    ''' around it, so that the select is as wide as its widest item. Both are put back after.
    ''' </summary>
    Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
        Dim iRows As Integer = Me.Rows
        Dim oWidth As Unit = Me.Width
        If Me.XListType = XListType.DropDownList Then
            Me.Rows = 1
        ElseIf Me.Scrolls Then
            Me.Width = Unit.Empty
        End If
        MyBase.AddAttributesToRender(writer)
        Me.Rows = iRows
        Me.Width = oWidth
    End Sub

    ''' <summary>
    ''' With EnableOptGroups, a group is written where its first item stands, with all its items.
    ''' </summary>
    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        Dim oDone As New List(Of String)
        For Each oItem As ListItem In Me.Items
            Dim sGroup As String = If(Me.EnableOptGroups, oItem.Attributes("OptGroup"), "")
            If sGroup = "" Then
                RenderOption(writer, oItem)
            ElseIf Not oDone.Contains(sGroup) Then
                oDone.Add(sGroup)
                writer.AddAttribute("label", sGroup)
                writer.RenderBeginTag("optgroup")
                For Each oMember As ListItem In Me.Items
                    If oMember.Attributes("OptGroup") = sGroup Then
                        RenderOption(writer, oMember)
                    End If
                Next
                writer.RenderEndTag()
            End If
        Next
    End Sub

    Private Sub RenderOption(ByVal writer As HtmlTextWriter, ByVal oItem As ListItem)
        If Me.Page IsNot Nothing Then
            Me.Page.ClientScript.RegisterForEventValidation(Me.UniqueID, oItem.Value)
        End If
        writer.AddAttribute(HtmlTextWriterAttribute.Value, oItem.Value)
        If oItem.Selected Then
            writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
        End If
        writer.RenderBeginTag(HtmlTextWriterTag.Option)
        writer.WriteEncodedText(oItem.Text)
        writer.RenderEndTag()
    End Sub

End Class
