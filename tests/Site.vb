''' <summary>
''' Opens the pages of the site that start.sh serves, and posts them back as a browser does when
''' Update is pressed. Also renders a control alone, for the rendering rules.
''' </summary>
Module Site

    Public Function Open(ByVal sPage As String) As String
        Return New WebClient().DownloadString("http://127.0.0.1:8080/" & sPage)
    End Function

    ''' <summary>
    ''' Sends the form of a first load with some fields changed: "name=value" sets one, a bare name
    ''' leaves it out, as an unchecked box is.
    ''' </summary>
    Public Function Update(ByVal sPage As String, ByVal ParamArray aChanges() As String) As String
        Dim oForm As New Specialized.NameValueCollection
        For Each oInput As Match In Regex.Matches(Open(sPage), "<input [^>]*>")
            Dim oAttributes As New Dictionary(Of String, String)
            For Each oAttribute As Match In Regex.Matches(oInput.Value, "(\w+)=""([^""]*)""")
                oAttributes(oAttribute.Groups(1).Value) = WebUtility.HtmlDecode(oAttribute.Groups(2).Value)
            Next
            Dim sType As String = oAttributes("type")
            If sType <> "submit" AndAlso (oAttributes.ContainsKey("checked") OrElse (sType <> "checkbox" AndAlso sType <> "radio")) Then
                oForm(oAttributes("name")) = If(oAttributes.ContainsKey("value"), oAttributes("value"), If(sType = "checkbox", "on", ""))
            End If
        Next
        For Each sChange As String In aChanges
            Dim aPair() As String = sChange.Split("="c)
            oForm.Remove(aPair(0))
            If aPair.Length = 2 Then
                oForm(aPair(0)) = aPair(1)
            End If
        Next
        oForm("btnUpdate") = "Update"
        Return Text.Encoding.UTF8.GetString(New WebClient().UploadValues("http://127.0.0.1:8080/" & sPage, oForm))
    End Function

    Public Function Render(ByVal oControl As Control) As String
        Dim oText As New StringWriter
        oControl.RenderControl(New HtmlTextWriter(oText))
        Return oText.ToString
    End Function

End Module
