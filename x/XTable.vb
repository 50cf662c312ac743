''' <summary>
''' A table inside a box of OuterWidth by OuterHeight that scrolls when the table is bigger. FreezeTop
''' keeps the first row at the top of the box and FreezeLeft n the first n cells of every row at its left.
''' </summary>
Public Class XTable
    Inherits Table

    Public Property FreezeTop() As Boolean
        Get
            Return If(ViewState("FreezeTop"), False)
        End Get
        Set(ByVal Value As Boolean)
            ViewState("FreezeTop") = Value
        End Set
    End Property

    Public Property FreezeLeft() As Integer
        Get
            Return If(ViewState("FreezeLeft"), 0)
        End Get
        Set(ByVal Value As Integer)
            ViewState("FreezeLeft") = Value
        End Set
    End Property

    Public Property OuterHeight() As Unit
        Get
            Return If(ViewState("OuterHeight"), Unit.Empty)
        End Get
        Set(ByVal Value As Unit)
            ViewState("OuterHeight") = Value
        End Set
    End Property

    Public Property OuterWidth() As Unit
        Get
            Return If(ViewState("OuterWidth"), Unit.Empty)
        End Get
        Set(ByVal Value As Unit)
            ViewState("OuterWidth") = Value
        End Set
    End Property

    ''' <summary>
    ''' Frozen cells are sticky and get a background, so that what scrolls under them stays hidden. The
    ''' left offsets depend on the widths the browser gives the cells, so a script sets them.
    ''' </summary>
    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        Dim sBox As String = Me.ClientID & "_box"
        Dim sRows As String = "#" & sBox & ">table>*>tr"
        Dim sFrozen As String = "{position:sticky;background:" & If(Me.BackColor.IsEmpty, "white", ColorTranslator.ToHtml(Me.BackColor)) & ";z-index:"
        writer.Write("<style>")
        If Me.FreezeLeft > 0 Then
            writer.Write(sRows & ">:nth-child(-n+" & Me.FreezeLeft & ")" & sFrozen & "1}")
        End If
        If Me.FreezeTop Then
            writer.Write(sRows & ":first-child>*" & sFrozen & "2;top:0}")
            writer.Write(sRows & ":first-child>:nth-child(-n+" & Me.FreezeLeft & "){z-index:3}")
        End If
        writer.Write("</style>")

        writer.AddAttribute(HtmlTextWriterAttribute.Id, sBox)
        writer.AddStyleAttribute(HtmlTextWriterStyle.Overflow, "auto")
        If Not Me.OuterWidth.IsEmpty Then
            writer.AddStyleAttribute(HtmlTextWriterStyle.Width, Me.OuterWidth.ToString)
        End If
        If Not Me.OuterHeight.IsEmpty Then
            writer.AddStyleAttribute(HtmlTextWriterStyle.Height, Me.OuterHeight.ToString)
        End If
        writer.RenderBeginTag(HtmlTextWriterTag.Div)
        MyBase.Render(writer)
        writer.RenderEndTag()

        If Me.FreezeLeft > 0 Then
            writer.Write("<script>document.querySelectorAll('" & sRows & "').forEach(function(r){for(var i=0,x=0;i<" & Me.FreezeLeft &
                         "&&i<r.cells.length;x+=r.cells[i++].offsetWidth)r.cells[i].style.left=x+'px'})</script>")
        End If
    End Sub

End Class
