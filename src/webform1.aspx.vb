' Shows XTable1's freeze and size settings in form controls on the first request, and copies
' edited values back onto XTable1 when the update button is clicked. Page_Load fills the controls
' only on a non-postback request, so posted edits survive until btnUpdate_Click runs later in the
' page cycle. A zero size shows as a blank box, and a blank box is saved as Unit.Empty.
Imports System.Web.UI.WebControls
Imports System.Web.UI

Public Class WebForm1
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
            Me.chkFreezeTop.Checked = Me.XTable1.FreezeTop
            Me.txtFreezeLeft.Text = Me.XTable1.FreezeLeft

            Dim sHeight As String
            Dim sWidth As String

            ' Unit.Value holds only the number, so the unit type is dropped: a size of 50% shows
            ' here as 50 and is saved back as 50 pixels on update.
            Dim sOuterHeight As String = Me.XTable1.OuterHeight.Value
            ' Unit.Empty has a Value of 0, so an unset size and an explicit zero both appear as a
            ' blank box.
            If sOuterHeight = "0" Then
                sOuterHeight = ""

            End If
            Me.txtOuterHeight.Text = sOuterHeight

            Dim sOuterWidth As String = Me.XTable1.OuterWidth.Value
            If sOuterWidth = "0" Then
                sOuterWidth = ""

            End If
            Me.txtOuterWidth.Text = sOuterWidth

            sHeight = Me.XTable1.Height.Value
            If sHeight = "0" Then
                sHeight = ""

            End If
            Me.txtHeight.Text = sHeight

            sWidth = Me.XTable1.Width.Value
            If sWidth = "0" Then
                sWidth = ""

            End If
            Me.txtWidth.Text = sWidth

        End If

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Properties are assigned one at a time, so if a later conversion throws, the ones already
        ' set keep their new values.
        Try
            Me.XTable1.FreezeTop = Me.chkFreezeTop.Checked
            Me.XTable1.FreezeLeft = Me.txtFreezeLeft.Text

            Dim sHtmlValue As String

            sHtmlValue = Me.txtOuterHeight.Text
            Select Case sHtmlValue
                Case Is = ""
                    Me.XTable1.OuterHeight = Unit.Empty

                Case Else
                    ' The text is converted implicitly to a pixel count, so text that is not a
                    ' number, such as "abc", throws and lands in the Catch below.
                    Me.XTable1.OuterHeight = Unit.Pixel(sHtmlValue)

            End Select

            sHtmlValue = Me.txtOuterWidth.Text
            Select Case sHtmlValue
                Case Is = ""
                    Me.XTable1.OuterWidth = Unit.Empty

                Case Else
                    Me.XTable1.OuterWidth = Unit.Pixel(sHtmlValue)

            End Select

            sHtmlValue = Me.txtHeight.Text
            Select Case sHtmlValue
                Case Is = ""
                    Me.XTable1.Height = Unit.Empty

                Case Else
                    Me.XTable1.Height = Unit.Pixel(sHtmlValue)

            End Select

            sHtmlValue = Me.txtWidth.Text
            Select Case sHtmlValue
                Case Is = ""
                    Me.XTable1.Width = Unit.Empty
                Case Else
                    Me.XTable1.Width = Unit.Pixel(sHtmlValue)

            End Select

        Catch ex As Exception
            ' The message is HTML-encoded so that any markup characters in it appear as text.
            Me.Response.Write(Me.Server.HtmlEncode(ex.Message))
            Return

        End Try

    End Sub

End Class
