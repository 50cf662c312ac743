''' <summary>
''' Checks XList both through the served xlist.aspx page and by rendering it alone. The page part
''' reads the radio defaults of a first load, then posts a switch to the drop-down. The standalone
''' parts check which of the select and its wrapping div gets Width, and the order in which
''' optgroups and their options are written.
''' </summary>
Public Class XListTests

    ''' <summary>Keeps only the group labels and item values of a rendered list, in their order.</summary>
    Private Const Sequence As String = "[\s\S]*?((?:label|value)=""\w+"")|[\s\S]+$"

    <Fact>
    Public Sub PageChecksTheRadiosOfTheSettingsAndUpdateRendersADropDown()
        Dim sFirst As String = Site.Open("xlist.aspx")
        Assert.Contains("id=""radOptGroupsOn"" type=""radio"" name=""OptGroups"" value=""radOptGroupsOn"" checked=""checked""", sFirst)
        Assert.Contains("id=""radScrollingListBox"" type=""radio"" name=""ListType"" value=""radScrollingListBox"" checked=""checked""", sFirst)

        ' The posted form keeps every default except the ListType radio and the list's selected
        ' value, Pear.
        Dim sPage As String = Site.Update("xlist.aspx", "ListType=radDropDownList", "XList1=Pear")
        Assert.Contains("<select name=""XList1"" size=""1"" id=""XList1"" style=""width:150px;"">", sPage)
        ' Scrolls needs the ListBox type, so a drop-down never gets the overflow-x wrapper.
        Assert.DoesNotContain("overflow-x", sPage)
        Assert.Matches("<optgroup label=""Fruit"">\s*<option value=""Apple"">\s*Apple\s*</option><option value=""Pear"" selected=""selected"">", sPage)
    End Sub

    <Fact>
    Public Sub ADropDownListNeverScrolls()
        ' HScroll and Width are set, but as a drop-down the select gets size 1 and keeps its own
        ' width.
        Dim oList As New x.XList With {.ID = "L", .XListType = x.XListType.DropDownList, .EnableHScroll = True, .Width = Unit.Pixel(100)}
        Assert.StartsWith("<select name=""L"" size=""1"" id=""L"" style=""width:100px;"">", Site.Render(oList))
    End Sub

    <Fact>
    Public Sub AScrollingListBoxLeavesItsWidthToTheBox()
        ' The XListType default is ListBox, so Scrolls holds: Width moves to the div, and the
        ' select is written with no style.
        Dim oList As New x.XList With {.ID = "L", .EnableHScroll = True, .Width = Unit.Pixel(100), .Rows = 4}
        Assert.Matches("^<div style=""overflow-x:auto;width:100px;"">\s*<select name=""L"" size=""4"" id=""L"">", Site.Render(oList))
    End Sub

    <Fact>
    Public Sub EachGroupStandsWhereItsFirstItemStands()
        Dim oList As New x.XList With {.EnableOptGroups = True}
        For Each sItem As String In {"A:Two", "B:", "C:One", "D:Two"}
            Dim oItem As New ListItem(sItem.Split(":"c)(0))
            oItem.Attributes("OptGroup") = sItem.Split(":"c)(1)
            oList.Items.Add(oItem)
        Next
        ' Trace: A opens group Two and writes A and D, B has no group and is written alone, C
        ' opens One, and D is skipped because Two is already done.
        Assert.Equal("label=""Two""value=""A""value=""D""value=""B""label=""One""value=""C""", Regex.Replace(Site.Render(oList), Sequence, "$1"))

        oList.EnableOptGroups = False
        ' With groups off, every item's group is empty, so all options follow the Items order.
        Assert.Equal("value=""A""value=""B""value=""C""value=""D""", Regex.Replace(Site.Render(oList), Sequence, "$1"))
    End Sub

End Class
