''' <summary>
''' Checks XTabControl through xtabcontrol.aspx and by rendering it alone. The page part reads the
''' fields of a first load and posts new settings. It then posts a failing setting and checks that
''' the error text comes before the page and that earlier settings still apply. The standalone part
''' checks where header rows break and which contents are hidden.
''' </summary>
Public Class XTabControlTests

    <Fact>
    Public Sub PageShowsTheFirstTabAndUpdateAppliesItsSettings()
        Dim sFirst As String = Site.Open("xtabcontrol.aspx")
        ' Each string pairs a default value with the name that must follow it, so a single
        ' Contains checks both.
        For Each sField As String In {"General"" name=""txtTabText", "200px"" name=""txtInnerWidth", "80px"" name=""txtInnerHeight",
                                       "White"" name=""txtForeColor", "Navy"" name=""txtBackColor", "2"" name=""txtTabsPerRow"}
            Assert.Contains("value=""" & sField, sFirst)
        Next
        Assert.Contains("name=""chkTabVisible"" checked=""checked""", sFirst)

        Dim sPage As String = Site.Update("xtabcontrol.aspx", "txtTabText=Main", "txtInnerWidth=300px", "txtInnerHeight=50%",
                                          "txtForeColor=Yellow", "txtBackColor=Green", "txtTabsPerRow=3")
        Assert.Contains("style=""cursor:pointer;color:Yellow;background-color:Green;"">Main</td>", sPage)
        Assert.Contains("<div id=""tabGeneral"" style=""width:300px;height:50%;"">", sPage)
        ' Whitespace is removed so the check does not depend on indentation; with three tabs per
        ' row, no header row breaks.
        Assert.DoesNotContain("</tr><tr>", Regex.Replace(sPage.Substring(sPage.IndexOf("XTabControl1")), "\s", ""))

        ' Visible is applied before the inner width fails.
        sPage = Site.Update("xtabcontrol.aspx", "chkTabVisible", "txtInnerWidth=abc")
        ' The expected text is taken from Unit.Parse itself, so the test does not hard-code the
        ' framework's wording.
        Assert.StartsWith(Assert.Throws(Of FormatException)(Function() Unit.Parse("abc")).Message & "<!DOCTYPE html>", sPage)
        ' The unchecked box hides General, and only visible tabs get a header and content.
        Assert.DoesNotContain("tabGeneral", sPage)
        Assert.Contains("<div id=""tabChoice"">", sPage)
        ' Update splits only on "=", so "1&2" is posted as a single value; the page shows it
        ' HTML-encoded in the message.
        Assert.StartsWith("Conversion from string &quot;1&amp;2&quot; to type &#39;Integer&#39; is not valid.<!DOCTYPE html>",
                          Site.Update("xtabcontrol.aspx", "txtTabsPerRow=1&2"))
    End Sub

    <Fact>
    Public Sub HeadersBreakAfterTabsPerRowAndOnlyTheFirstContentShows()
        ' With two per row, index 2 gives 2 Mod 2 = 0, so C starts a second header row.
        Dim oControl As New x.XTabControl With {.ID = "C", .TabsPerRow = 2}
        For Each sTab As String In {"A", "B", "C"}
            oControl.Controls.Add(New x.XTab With {.ID = sTab, .Text = sTab})
        Next
        Dim sHtml As String = Regex.Replace(Site.Render(oControl), "\s", "")
        Assert.Contains(">A</td><tdonclick", sHtml)
        Assert.Contains(">B</td></tr><tr><tdonclick", sHtml)
        ' Only index 0 is written without display:none.
        Assert.Contains("<divid=""A""></div><divid=""B""style=""display:none;""></div><divid=""C""style=""display:none;"">", sHtml)

        ' The TabsPerRow > 0 guard skips the Mod, so all headers share one row.
        oControl.TabsPerRow = 0
        Assert.Contains(">B</td><tdonclick", Regex.Replace(Site.Render(oControl), "\s", ""))
    End Sub

End Class
