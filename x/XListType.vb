''' <summary>How XList shows its items.</summary>
Public Enum XListType
    ListBox
    DropDownList
End Enum
