''' <summary>
''' Checks XTable through webform1.aspx and by rendering it alone. The page part reads the defaults
''' of the settings form and posts new ones. It checks that they reach the style rules, the box and
''' the table. It also checks that a failing height leaves the settings applied before it in place.
''' The standalone parts check the CSS and script written for frozen cells, and what is written when
''' nothing is frozen.
''' </summary>
Public Class XTableTests

    <Fact>
    Public Sub PageShowsTheSettingsAndUpdateAppliesThem()
        Dim sFirst As String = Site.Open("webform1.aspx")
        Assert.Contains("name=""chkFreezeTop"" checked=""checked""", sFirst)
        Assert.Contains("value=""1"" size=""3"" name=""txtFreezeLeft""", sFirst)
        Assert.Contains("value=""100"" size=""5"" name=""txtOuterHeight""", sFirst)
        Assert.Contains("value=""250"" size=""5"" name=""txtOuterWidth""", sFirst)
        ' txtHeight has no value attribute, so Update posts it as an empty string.
        Assert.Contains("<input type=""text"" size=""5"" name=""txtHeight""", sFirst)

        Dim sPage As String = Site.Update("webform1.aspx", "txtFreezeLeft=2", "txtOuterHeight=120", "txtOuterWidth=200", "txtWidth=500")
        Assert.Contains("tr>:nth-child(-n+2){position:sticky", sPage)
        ' White is the fallback background XTable writes when BackColor is empty.
        Assert.Contains("tr:first-child>*{position:sticky;background:white;z-index:2;top:0}", sPage)
        ' The box id is the table's ClientID plus _box, and the outer sizes go on it.
        Assert.Contains("<div id=""XTable1_box"" style=""overflow:auto;width:200px;height:120px;"">", sPage)
        Assert.Matches("<table id=""XTable1""[^>]*width:500px;", sPage)

        ' Height fails after FreezeLeft is applied and before Width is.
        sPage = Site.Update("webform1.aspx", "txtFreezeLeft=3", "txtHeight=abc", "txtWidth=500")
        Assert.StartsWith("Conversion from string &quot;abc&quot; to type &#39;Integer&#39; is not valid.<!DOCTYPE html>", sPage)
        Assert.Contains("tr>:nth-child(-n+3){position:sticky", sPage)
        ' The posted width of 500 was never applied, so the table keeps 600px.
        Assert.Matches("<table id=""XTable1""[^>]*width:600px;", sPage)
    End Sub

    <Fact>
    Public Sub FrozenCellsTakeTheTableBackColorAndTheScriptSetsTheirLeftOffsets()
        ' Left cells get z-index 1 and top cells 2, and the corner cells 3, so the corner stays
        ' above both when scrolling either way.
        Dim sHtml As String = Site.Render(New x.XTable With {.ID = "T", .FreezeTop = True, .FreezeLeft = 2, .BackColor = Color.Yellow})
        Assert.Contains("<style>#T_box>table>*>tr>:nth-child(-n+2){position:sticky;background:Yellow;z-index:1}" &
                        "#T_box>table>*>tr:first-child>*{position:sticky;background:Yellow;z-index:2;top:0}" &
                        "#T_box>table>*>tr:first-child>:nth-child(-n+2){z-index:3}</style>", sHtml)
        Assert.Contains("querySelectorAll('#T_box>table>*>tr')", sHtml)
        ' The loop bound comes from FreezeLeft, and the script is written only when FreezeLeft is
        ' above zero.
        Assert.Contains("i<2&&", sHtml)
    End Sub

    <Fact>
    Public Sub WithoutFreezeOrOuterSizeTheBoxOnlyScrolls()
        ' Nothing is frozen, so the style element is empty and no script is written. With no outer
        ' sizes the box has only overflow, and Width stays on the table.
        Dim sHtml As String = Site.Render(New x.XTable With {.ID = "T", .Width = Unit.Pixel(500)})
        Assert.StartsWith("<style></style><div id=""T_box"" style=""overflow:auto;"">", sHtml)
        Assert.DoesNotContain("<script", sHtml)
    End Sub

End Class
