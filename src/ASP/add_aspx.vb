' Builds the add-report page's server control tree and hands out new page instances.
' FrameworkInitialize calls __BuildControlTree, which appends to the page, in markup order, the
' leading literal text, the head, more literal text, the form and the closing tags. The form
' builder appends the script manager, AJAX manager, main panel, one required-field validator, four
' regular-expression validators and the validation summary, with literal whitespace between them.
' The form and summary builders also store their controls in the inherited fields form1 and
' ValidationSummary1, which is how the page's own code reaches them.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
    Partial Public Class reports_add_aspx
        Inherits Global.reports_add

        ''' <summary>
        ''' Shared by every instance of this page class; both values are handed to the base page in
        ''' FrameworkInitialize.
        ''' </summary>
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode>
        Private Function __BuildControl__control2() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 218, 68, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlHead1() As HtmlHead
            Dim head As New HtmlHead("head")
            head.ID = "Head1"
            head.Title = "Add report"
            Me.__PageInspector_SetTraceData(New Object() {head, Nothing, 286, 5094, False})
            Return head
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control7() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5380, 14, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control8() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5426, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlRadScriptManager1() As RadScriptManager
            Dim scriptManager As New RadScriptManager()
            scriptManager.ID = "RadScriptManager1"
            Me.__PageInspector_SetTraceData(New Object() {scriptManager, Nothing, 5436, 66, False})
            Return scriptManager
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control9() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5502, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlRadAjaxManager1() As RadAjaxManager
            Dim ajaxManager As New RadAjaxManager()
            ajaxManager.ID = "RadAjaxManager1"
            Me.__PageInspector_SetTraceData(New Object() {ajaxManager, Nothing, 5512, 62, False})
            Return ajaxManager
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control10() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5574, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlMainPanel() As RadAjaxPanel
            ' Each field follows the text that labels it; the Add button comes last.
            Dim panel As New RadAjaxPanel()
            panel.ID = "MainPanel"
            Dim parser As IParserAccessor = panel
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            Title "))
            parser.AddParsedSubObject(New TextBox() With {.ID = "TitleTextBox"})
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            Date (dd/mm/yyyy) "))
            parser.AddParsedSubObject(New TextBox() With {.ID = "DateTextBox"})
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            E-mail "))
            parser.AddParsedSubObject(New TextBox() With {.ID = "EmailTextBox"})
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            Phone "))
            parser.AddParsedSubObject(New TextBox() With {.ID = "PhoneTextBox"})
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            Pages "))
            parser.AddParsedSubObject(New TextBox() With {.ID = "PagesTextBox"})
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            parser.AddParsedSubObject(New Button() With {.ID = "AddButton", .Text = "Add"})
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 5584, 73889, False})
            Return panel
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control398() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 79473, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            Dim validator As New RequiredFieldValidator()
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RequiredFieldValidator1"
            validator.ControlToValidate = "TitleTextBox"
            validator.ErrorMessage = "A title is required."
            validator.Text = "*"
            Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 79483, 171, False})
            Return validator
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control399() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 79654, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlRegularExpressionValidator1() As RegularExpressionValidator
            Dim validator As New RegularExpressionValidator()
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RegularExpressionValidator1"
            validator.ControlToValidate = "DateTextBox"
            validator.ErrorMessage = "The date must be dd/mm/yyyy."
            validator.ValidationExpression = "(0[1-9]|[12]\d|3[01])/(0[1-9]|1[0-2])/\d{4}"
            validator.Text = "*"
            Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 79664, 257, False})
            Return validator
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control400() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 79921, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlRegularExpressionValidator2() As RegularExpressionValidator
            Dim validator As New RegularExpressionValidator()
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RegularExpressionValidator2"
            validator.ControlToValidate = "EmailTextBox"
            validator.ErrorMessage = "The e-mail address is not valid."
            validator.ValidationExpression = "[^@\s]+@[^@\s]+\.[^@\s]+"
            validator.Text = "*"
            Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 79931, 243, False})
            Return validator
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control401() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 80174, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlRegularExpressionValidator3() As RegularExpressionValidator
            Dim validator As New RegularExpressionValidator()
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RegularExpressionValidator3"
            validator.ControlToValidate = "PhoneTextBox"
            validator.ErrorMessage = "The phone number is not valid."
            validator.ValidationExpression = "\+?[0-9 ]{6,15}"
            validator.Text = "*"
            Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 80184, 232, False})
            Return validator
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control402() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 80416, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlRegularExpressionValidator4() As RegularExpressionValidator
            Dim validator As New RegularExpressionValidator()
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RegularExpressionValidator4"
            validator.ControlToValidate = "PagesTextBox"
            validator.ErrorMessage = "The number of pages must be a whole number."
            validator.ValidationExpression = "\d{1,4}"
            validator.Text = "*"
            Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 80426, 237, False})
            Return validator
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control403() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 80663, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlValidationSummary1() As ValidationSummary
            ' The skin is applied before any property is set, so the values assigned below take
            ' precedence over the skin.
            Dim summary As New ValidationSummary()
            ValidationSummary1 = summary
            summary.ApplyStyleSheetSkin(Me)
            summary.ID = "ValidationSummary1"
            summary.Height = New Unit(67.0R, UnitType.Pixel)
            ' With ShowMessageBox on and ShowSummary off, validation errors appear only in a
            ' browser alert box and not as text on the page.
            summary.ShowMessageBox = True
            summary.ShowSummary = False
            Me.__PageInspector_SetTraceData(New Object() {summary, Nothing, 80673, 120, False})
            Return summary
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control404() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        " & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 80793, 16, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlform1() As HtmlForm
            ' Child order here is render order, and the literal controls supply the whitespace
            ' between tags.
            Dim form As New HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim parser As IParserAccessor = form
            Dim literal8 As LiteralControl = __BuildControl__control8()
            parser.AddParsedSubObject(literal8)
            ' The script manager is added ahead of the AJAX manager and panel, because ASP.NET
            ' AJAX controls need a script manager already on the page.
            Dim scriptManager As RadScriptManager = __BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            Dim literal9 As LiteralControl = __BuildControl__control9()
            parser.AddParsedSubObject(literal9)
            Dim ajaxManager As RadAjaxManager = __BuildControlRadAjaxManager1()
            parser.AddParsedSubObject(ajaxManager)
            Dim literal10 As LiteralControl = __BuildControl__control10()
            parser.AddParsedSubObject(literal10)
            Dim mainPanelControl As RadAjaxPanel = __BuildControlMainPanel()
            parser.AddParsedSubObject(mainPanelControl)
            Dim literal398 As LiteralControl = __BuildControl__control398()
            parser.AddParsedSubObject(literal398)
            ' The validators are children of the form, not of the AJAX panel, but they still feed
            ' the summary through the page's validator collection.
            Dim requiredValidator As RequiredFieldValidator = __BuildControlRequiredFieldValidator1()
            parser.AddParsedSubObject(requiredValidator)
            Dim literal399 As LiteralControl = __BuildControl__control399()
            parser.AddParsedSubObject(literal399)
            Dim regexValidator1 As RegularExpressionValidator = __BuildControlRegularExpressionValidator1()
            parser.AddParsedSubObject(regexValidator1)
            Dim literal400 As LiteralControl = __BuildControl__control400()
            parser.AddParsedSubObject(literal400)
            Dim regexValidator2 As RegularExpressionValidator = __BuildControlRegularExpressionValidator2()
            parser.AddParsedSubObject(regexValidator2)
            Dim literal401 As LiteralControl = __BuildControl__control401()
            parser.AddParsedSubObject(literal401)
            Dim regexValidator3 As RegularExpressionValidator = __BuildControlRegularExpressionValidator3()
            parser.AddParsedSubObject(regexValidator3)
            Dim literal402 As LiteralControl = __BuildControl__control402()
            parser.AddParsedSubObject(literal402)
            Dim regexValidator4 As RegularExpressionValidator = __BuildControlRegularExpressionValidator4()
            parser.AddParsedSubObject(regexValidator4)
            Dim literal403 As LiteralControl = __BuildControl__control403()
            parser.AddParsedSubObject(literal403)
            ' The summary is the last control in the form apart from trailing whitespace.
            Dim summary As ValidationSummary = __BuildControlValidationSummary1()
            parser.AddParsedSubObject(summary)
            Dim literal404 As LiteralControl = __BuildControl__control404()
            parser.AddParsedSubObject(literal404)
            Me.__PageInspector_SetTraceData(New Object() {form, Nothing, 5394, 75422, False})
            Return form
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control405() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 80816, 20, True})
            Return literal
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControlTree(ByVal __ctrl As reports_add_aspx)
            ' View state is encrypted on every request, and this is set before any child control
            ' exists.
            __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            ' Runs before any control is built, so any culture an override sets is already in
            ' effect while the controls are created.
            InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            Dim literal2 As LiteralControl = __BuildControl__control2()
            parser.AddParsedSubObject(literal2)
            Dim head As HtmlHead = __BuildControlHead1()
            parser.AddParsedSubObject(head)
            Dim literal7 As LiteralControl = __BuildControl__control7()
            parser.AddParsedSubObject(literal7)
            Dim form As HtmlForm = __BuildControlform1()
            parser.AddParsedSubObject(form)
            Dim literal405 As LiteralControl = __BuildControl__control405()
            parser.AddParsedSubObject(literal405)
        End Sub

        <DebuggerNonUserCode>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            AddWrappedFileDependencies(__fileDependencies)
            ' Turns on request validation, so form, query string and cookie values are checked for
            ' markup when they are first read.
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode>
        Public Overrides Function GetTypeHashCode() As Integer
            ' Returns a fixed integer, the same for every instance of this page.
            Return -1989135242
        End Function

        <DebuggerNonUserCode>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

        ' Page Inspector, a Visual Studio tool, is not loaded here, so the trace data goes nowhere.
        <DebuggerNonUserCode>
        Private Sub __PageInspector_SetTraceData(ByVal traceData As Object())
        End Sub
    End Class
End Namespace

Namespace __ASP
    ''' <summary>
    ''' The private constructor prevents instances, so callers go through the shared factory method.
    ''' </summary>
    Friend Class FastObjectFactory_app_web_add_aspx_dfa151d5
        Private Sub New()
        End Sub

        Public Shared Function Create_ASP_reports_add_aspx() As Object
            ' Builds a fresh page object on each call and returns it typed as Object.
            Return New Global.ASP.reports_add_aspx()
        End Function
    End Class
End Namespace
