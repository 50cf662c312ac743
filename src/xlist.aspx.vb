' Mirrors XList1's list mode and option-group setting in radio buttons on the first request, and
' applies the chosen radio buttons to XList1 on update. Three mode buttons stand for two XListType
' values: a list that is not a drop-down is shown as either a scrolling or a plain list box,
' according to EnableHScroll.
Imports System.Web.UI.WebControls
Imports System.Web.UI

Public Class XList
    Inherits System.Web.UI.Page

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private designerPlaceholderDeclaration As System.Object

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Put user code to initialize the page here
        If Not IsPostBack Then
            If Me.XList1.EnableOptGroups = True Then
                Me.radOptGroupsOn.Checked = True
            Else
                Me.radOptGroupsOff.Checked = True

            End If

            ' EnableHScroll is checked only when the type is not DropDownList, so a drop-down with
            ' EnableHScroll set still checks only radDropDownList.
            If Me.XList1.XListType = x.XListType.DropDownList Then
                Me.radDropDownList.Checked = True
            Else
                If Me.XList1.EnableHScroll = True Then
                    Me.radScrollingListBox.Checked = True
                Else
                    Me.radListBox.Checked = True

                End If

            End If

        End If

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            If Me.radDropDownList.Checked = True Then
                Me.XList1.XListType = x.XListType.DropDownList
            Else
                ' Both list-box radio buttons map to ListBox. The next line tells them apart
                ' through EnableHScroll, which becomes False whenever the drop-down or the plain
                ' list box is chosen.
                Me.XList1.XListType = x.XListType.ListBox

            End If
            Me.XList1.EnableHScroll = Me.radScrollingListBox.Checked
            Me.XList1.EnableOptGroups = Me.radOptGroupsOn.Checked
        Catch ex As Exception
            Me.Response.Write(ex.Message)
            Return

        End Try

    End Sub

End Class
