Partial Public Class XList

    '''<summary>
    '''XList1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XList1 As x.XList

    '''<summary>
    '''btnUpdate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnUpdate As System.Web.UI.WebControls.Button

    '''<summary>
    '''radOptGroupsOn control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radOptGroupsOn As System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''radOptGroupsOff control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radOptGroupsOff As System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''radListBox control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radListBox As System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''radScrollingListBox control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radScrollingListBox As System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''radDropDownList control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radDropDownList As System.Web.UI.WebControls.RadioButton

End Class
