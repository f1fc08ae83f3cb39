Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Namespace ASP
Partial Public Class emr_antenatalnotes_aspx
    Inherits Global.EMR_AntenatalNotes

    ''' <summary>
    ''' Creates the UpdatePanel inside the summary div and stores it in the UpdatePanel2 field
    ''' before configuring it. The panel's content is not built here. It is deferred to
    ''' __BuildControl__control11 through a CompiledTemplateBuilder, which runs only when the panel
    ''' instantiates its ContentTemplate.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel2() As Global.System.Web.UI.UpdatePanel
        Dim panel As Global.System.Web.UI.UpdatePanel = New Global.System.Web.UI.UpdatePanel()
        Me.UpdatePanel2 = panel
        panel.ContentTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control11))
        panel.ID = "UpdatePanel2"
        Return panel
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtSave() As Global.System.Web.UI.WebControls.Button
        Dim button As Global.System.Web.UI.WebControls.Button = New Global.System.Web.UI.WebControls.Button()
        Me.btSave = button
        ' TemplateControl is assigned before ApplyStyleSheetSkin so that the skin lookup resolves
        ' against this page's theme.
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ID = "btSave"
        button.CssClass = "NewButton"
        button.Text = "Save [Alt+S]"
        ' Setting the style through IAttributeAccessor writes it as a plain attribute string
        ' instead of parsing it into the button's Style collection.
        DirectCast(button, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 3%;width:100px; height:30px;")
        ' With UseSubmitBehavior off, the button renders as type="button" and posts back through
        ' the client-side __doPostBack script instead of a native form submit.
        button.UseSubmitBehavior = False
        Return button
    End Function

    ''' <summary>
    ''' Supplies the template body for updButtons. It places btSave between two whitespace literals
    ''' inside the panel's content container. The order of the AddParsedSubObject calls is the order
    ''' in which they render.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control90(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim saveButton As Global.System.Web.UI.WebControls.Button
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                      "))
        saveButton = Me.__BuildControlbtSave()
        parser.AddParsedSubObject(saveButton)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "          " & vbCrLf & "                "))
    End Sub

    ''' <summary>
    ''' Follows the same pattern as UpdatePanel2, but the template method is
    ''' __BuildControl__control90. This method never calls __BuildControlbtSave itself. The save
    ''' button is created only when the panel instantiates its template.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlupdButtons() As Global.System.Web.UI.UpdatePanel
        Dim panel As Global.System.Web.UI.UpdatePanel = New Global.System.Web.UI.UpdatePanel()
        Me.updButtons = panel
        panel.ContentTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control90))
        panel.ID = "updButtons"
        Return panel
    End Function

    ''' <summary>
    ''' Builds the server form and its whole body in render order. The script manager comes first,
    ''' then the update progress, a static loading div, two hidden fields, the summary div wrapping
    ''' UpdatePanel2, and the fixed footer holding updButtons. The ScriptManager is added ahead of
    ''' both UpdatePanels because UpdatePanel needs a ScriptManager on the page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPrevPregnancies() As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim form As Global.System.Web.UI.HtmlControls.HtmlForm = New Global.System.Web.UI.HtmlControls.HtmlForm()
        Me.PrevPregnancies = form
        form.ID = "PrevPregnancies"
        DirectCast(form, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "overflow-y: hidden;")
        Dim scriptManager As Global.System.Web.UI.ScriptManager
        Dim progress As Global.System.Web.UI.UpdateProgress
        Dim hiddenFormat, hiddenChanged As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim summaryPanel, buttonsPanel As Global.System.Web.UI.UpdatePanel
        Dim parser As Global.System.Web.UI.IParserAccessor = form
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        scriptManager = Me.__BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        progress = Me.__BuildControlupdateProgress1()
        parser.AddParsedSubObject(progress)
        ' The "Refreshing" div starts hidden with display: none. Nothing in this method shows it.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        <div id=""divLoadStatus"" class=""divLoadStatus"" style=""display: none; top: 40px"">" & vbCrLf & "            Refreshing...." & vbCrLf & "        </div>" & vbCrLf & "        "))
        hiddenFormat = Me.__BuildControlhdnFormat()
        parser.AddParsedSubObject(hiddenFormat)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        hiddenChanged = Me.__BuildControlhdnChanged()
        parser.AddParsedSubObject(hiddenChanged)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        <div id=""SummaryDiv"" style=""width: 100%; box-sizing:border-box; padding: 3px !important; overflow: hidden; height: auto;"">" & vbCrLf & "            <div class=""TitleDisplay"">" & vbCrLf & "                Antenatal Notes" & vbCrLf & "            </div>" & vbCrLf & "              "))
        summaryPanel = Me.__BuildControlUpdatePanel2()
        parser.AddParsedSubObject(summaryPanel)
        ' The footer is position: fixed at the bottom of the viewport. This keeps the save button
        ' visible however far the summary content scrolls.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        <div id=""divFooterTools"" class=""LGBorder LGShadow"" style=""position: fixed; bottom: -4px; left: 0px; background-color: #f1f1f1; width: 100%; padding: 10px; text-align: right;"">" & vbCrLf & "            "))
        buttonsPanel = Me.__BuildControlupdButtons()
        parser.AddParsedSubObject(buttonsPanel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "          " & vbCrLf & "        </div>" & vbCrLf & "    "))
        Return form
    End Function

    ''' <summary>
    ''' Root builder for the page. It emits the doctype and the opening html tag, the head, a body
    ''' wrapping the form, and the closing tags. Each piece is appended in sequence, so reordering
    ''' these calls changes the emitted markup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As emr_antenatalnotes_aspx)
        ' Event validation is switched off for this page before any child control exists.
        __ctrl.EnableEventValidation = False
        ' InitializeCulture runs before any control is constructed, so the request's culture is
        ' already set while the tree is built.
        Me.InitializeCulture()
        Dim head As Global.System.Web.UI.HtmlControls.HtmlHead
        Dim form As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        head = Me.__BuildControl__control2()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<body>" & vbCrLf & "    "))
        form = Me.__BuildControlPrevPregnancies()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    ''' <summary>
    ''' The page framework calls this during initialization. Base setup runs first. Next, the string
    ''' resource pointer is set from __stringResource. Then the control tree is built, and
    ''' __fileDependencies is registered. ValidateInput comes last and marks the request collections
    ''' for validation when they are read.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    ''' <summary>
    ''' Returns a fixed constant for this page type rather than computing one.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 846371640
    End Function

    ''' <summary>
    ''' Only forwards to the base implementation, so the Page class handles the whole request
    ''' lifecycle.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
