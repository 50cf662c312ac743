''' <summary>
''' Tabs declared inside it as XTab controls. A header row shows each visible tab's Text, TabsPerRow
''' headers to a row (0: all on one row), and under them one tab's content; a click on a header shows
''' that tab's content instead of the others.
''' </summary>
<ParseChildren(False), PersistChildren(True)>
Public Class XTabControl
    Inherits WebControl

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub

    ''' <summary>All the tabs, visible or not, in the order of the markup.</summary>
    Public ReadOnly Property Tabs() As List(Of XTab)
        Get
            Return Me.Controls.OfType(Of XTab)().ToList()
        End Get
    End Property

    Public Property TabsPerRow() As Integer
        Get
            Return If(ViewState("TabsPerRow"), 0)
        End Get
        Set(ByVal Value As Integer)
            ViewState("TabsPerRow") = Value
        End Set
    End Property

    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        Dim oShown As List(Of XTab) = Me.Tabs.FindAll(Function(oTab) oTab.Visible)
        writer.RenderBeginTag(HtmlTextWriterTag.Table)
        writer.RenderBeginTag(HtmlTextWriterTag.Tr)
        For i As Integer = 0 To oShown.Count - 1
            If i > 0 AndAlso Me.TabsPerRow > 0 AndAlso i Mod Me.TabsPerRow = 0 Then
                writer.RenderEndTag()
                writer.RenderBeginTag(HtmlTextWriterTag.Tr)
            End If
            writer.AddAttribute(HtmlTextWriterAttribute.Onclick, "var c=document.getElementById('" & Me.ClientID &
                                "').children;for(var i=1;i<c.length;i++)c[i].style.display=c[i].id=='" & oShown(i).ClientID & "'?'':'none'")
            writer.AddStyleAttribute(HtmlTextWriterStyle.Cursor, "pointer")
            If Not oShown(i).ForeColor.IsEmpty Then
                writer.AddStyleAttribute(HtmlTextWriterStyle.Color, ColorTranslator.ToHtml(oShown(i).ForeColor))
            End If
            If Not oShown(i).BackColor.IsEmpty Then
                writer.AddStyleAttribute(HtmlTextWriterStyle.BackgroundColor, ColorTranslator.ToHtml(oShown(i).BackColor))
            End If
            writer.RenderBeginTag(HtmlTextWriterTag.Td)
            writer.WriteEncodedText(oShown(i).Text)
            writer.RenderEndTag()
        Next
        writer.RenderEndTag()
        writer.RenderEndTag()

        For i As Integer = 0 To oShown.Count - 1
            If i > 0 Then
                writer.AddStyleAttribute(HtmlTextWriterStyle.Display, "none")
            End If
            oShown(i).RenderControl(writer)
        Next
    End Sub

End Class

''' <summary>
''' One tab of an XTabControl, holding the controls of its content. ForeColor and BackColor colour its
''' header; its content stands in an area InnerWidth by InnerHeight.
''' </summary>
<ParseChildren(False), PersistChildren(True)>
Public Class XTab
    Inherits WebControl

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub

    Public Property Text() As String
        Get
            Return If(ViewState("Text"), "")
        End Get
        Set(ByVal Value As String)
            ViewState("Text") = Value
        End Set
    End Property

    Public Property InnerWidth() As Unit
        Get
            Return If(ViewState("InnerWidth"), Unit.Empty)
        End Get
        Set(ByVal Value As Unit)
            ViewState("InnerWidth") = Value
        End Set
    End Property

    Public Property InnerHeight() As Unit
        Get
            Return If(ViewState("InnerHeight"), Unit.Empty)
        End Get
        Set(ByVal Value As Unit)
            ViewState("InnerHeight") = Value
        End Set
    End Property

    Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
        writer.AddAttribute(HtmlTextWriterAttribute.Id, Me.ClientID)
        If Not Me.InnerWidth.IsEmpty Then
            writer.AddStyleAttribute(HtmlTextWriterStyle.Width, Me.InnerWidth.ToString)
        End If
        If Not Me.InnerHeight.IsEmpty Then
            writer.AddStyleAttribute(HtmlTextWriterStyle.Height, Me.InnerHeight.ToString)
        End If
    End Sub

End Class
