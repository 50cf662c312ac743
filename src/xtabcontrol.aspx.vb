' Edits the first tab of XTabControl1, plus the control's TabsPerRow, through text boxes and a
' check box. On the first request Page_Load reads the tab's visibility, inner size, colors and
' text into the controls. On update, btnUpdate_Click parses them back, and any conversion failure
' is reported as an encoded message. Both methods index Tabs(0), so the control must have at least
' one tab.
Imports System.Web.UI.WebControls
Imports System.Web.UI

Public Class XTabControl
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
            Me.chkTabVisible.Checked = Me.XTabControl1.Tabs(0).Visible

            Me.txtTabsPerRow.Text = Me.XTabControl1.TabsPerRow

            ' Unit.ToString keeps the unit suffix, for example "120px" or "50%", and Unit.Parse
            ' below reads that back, so the unit type survives a round trip.
            Dim sInnerWidth As String = Me.XTabControl1.Tabs(0).InnerWidth.ToString
            If sInnerWidth = "0" Then
                sInnerWidth = ""

            End If
            Me.txtInnerWidth.Text = sInnerWidth

            Dim sInnerHeight As String = Me.XTabControl1.Tabs(0).InnerHeight.ToString
            If sInnerHeight = "0" Then
                sInnerHeight = ""

            End If
            Me.txtInnerHeight.Text = sInnerHeight

            ' ColorTranslator.ToHtml gives a name for named colors, such as "Red", and a hex form
            ' such as "#FF8000" otherwise.
            Me.txtForeColor.Text = System.Drawing.ColorTranslator.ToHtml(Me.XTabControl1.Tabs(0).ForeColor)
            Me.txtBackColor.Text = System.Drawing.ColorTranslator.ToHtml(Me.XTabControl1.Tabs(0).BackColor)
            Me.txtTabText.Text = Me.XTabControl1.Tabs(0).Text

        End If

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            Me.XTabControl1.Tabs(0).Visible = chkTabVisible.Checked
            ' TabsPerRow gets the text through an implicit conversion, so non-numeric input throws
            ' after Visible has been set but before any size or color changes.
            Me.XTabControl1.TabsPerRow = Me.txtTabsPerRow.Text
            Dim sHtmlValue As String

            sHtmlValue = Me.txtInnerWidth.Text
            Select Case sHtmlValue
                Case Is = ""
                    Me.XTabControl1.Tabs(0).InnerWidth = Unit.Empty
                Case Else
                    Me.XTabControl1.Tabs(0).InnerWidth = Unit.Parse(sHtmlValue)

            End Select

            sHtmlValue = Me.txtInnerHeight.Text
            Select Case sHtmlValue
                Case Is = ""
                    Me.XTabControl1.Tabs(0).InnerHeight = Unit.Empty
                Case Else
                    Me.XTabControl1.Tabs(0).InnerHeight = Unit.Parse(sHtmlValue)
            End Select

            ' The Color type converter accepts the names and hex strings that ToHtml produced in
            ' Page_Load. Unrecognised text throws into the Catch, leaving BackColor and Text
            ' unchanged.
            Me.XTabControl1.Tabs(0).ForeColor = System.ComponentModel.TypeDescriptor.GetConverter(GetType(System.Drawing.Color)).ConvertFromString(txtForeColor.Text)
            Me.XTabControl1.Tabs(0).BackColor = System.ComponentModel.TypeDescriptor.GetConverter(GetType(System.Drawing.Color)).ConvertFromString(txtBackColor.Text)
            Me.XTabControl1.Tabs(0).Text = Me.txtTabText.Text

        Catch ex As Exception
            Me.Response.Write(Me.Server.HtmlEncode(ex.Message))
            Return

        End Try

    End Sub

End Class
