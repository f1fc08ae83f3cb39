Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.Caching
Imports System.Web.SessionState
Imports System.Web.Security
Imports System.Web.Profile

Namespace ASP
Partial Public Class emr_antenatalnotes_aspx
    Inherits Global.EMR_AntenatalNotes
    
    ''' <summary>
    ''' Builds the examination section of the same page: checkbox and textarea pairs for each
    ''' examined area, text inputs such as txtphyexmdate, txtDate, txtWeeks, txtDays,
    ''' txtAmnoticFluid, txtPresentations and txtMaturity, and two list controls whose items come
    ''' from helper builders. Each builder stores the new control in its page field, sets its ID and
    ''' attributes, and returns it for its caller to place in the control tree. Only the
    ''' RadioButtonList and the DropDownList call ApplyStyleSheetSkin. Item order in the Weeks/Days
    ''' helper decides which unit the dropdown shows first.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlrbtnlMenipausalbleeding() As Global.System.Web.UI.WebControls.RadioButtonList
        Dim __ctrl As New Global.System.Web.UI.WebControls.RadioButtonList()
        Me.rbtnlMenipausalbleeding = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "rbtnlMenipausalbleeding"
        __ctrl.RepeatDirection = Global.System.Web.UI.WebControls.RepeatDirection.Horizontal
        Me.__BuildControl__control55(__ctrl.Items)
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds the txtphyexmdate input, a plain text box at 10% width with no length limit or
    ''' read-only flag, so the browser accepts any typed text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtphyexmdate() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
        Me.txtphyexmdate = __ctrl
        __ctrl.TemplateControl = Me
        ' HtmlInputText already defaults to type text, so this restates the rendered type rather
        ' than changing it.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtphyexmdate"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width:10%;")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkHeadNeckthyroid; its companion box is txtHeadNeck, not a name formed from this ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkHeadNeckthyroid() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkHeadNeckthyroid = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkHeadNeckthyroid"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds the head and neck notes box; examination textareas allow 2000 characters against 70
    ''' for most discussion topics, and start disabled in the same way.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHeadNeck() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtHeadNeck = __ctrl
        __ctrl.TemplateControl = Me
        ' While disabled, browsers neither allow typing in nor submit this textarea, so a postback
        ' carries no text for it.
        __ctrl.Disabled = True
        __ctrl.ID = "txtHeadNeck"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ' The 2000 limit is enforced by the browser only; HtmlTextArea copies whatever posted text
        ' arrives into Value without checking its length.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkENT, paired with txtENT.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkENT() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkENT = __ctrl
        ' Makes this page the checkbox's template, the base against which template-relative paths
        ' on the control are resolved.
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkENT"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds the txtENT notes box with the shared 2000-character examination limit.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtENT() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtENT = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtENT"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkTeeth, paired with txtTeeth.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkTeeth() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkTeeth = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkTeeth"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTeeth() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtTeeth = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtTeeth"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkBreastNipple, paired with txtBreastNipple; both IDs match their field names, so
    ''' page code can use either the field or FindControl with the same string.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkBreastNipple() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkBreastNipple = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkBreastNipple"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBreastNipple() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtBreastNipple = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtBreastNipple"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkRespiratorySystem, whose companion box has the shorter ID txtRespiratory.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkRespiratorySystem() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkRespiratorySystem = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkRespiratorySystem"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRespiratory() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtRespiratory = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtRespiratory"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkAbdomen, paired with txtAbdomen.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkAbdomen() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkAbdomen = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkAbdomen"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAbdomen() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtAbdomen = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtAbdomen"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkCytology, paired with txtCytology.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkCytology() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkCytology = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkCytology"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCytology() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtCytology = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtCytology"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkNeurological; its companion box is spelled txtNeuorological, and that exact
    ''' spelling is what client script or FindControl must use.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkNeurological() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkNeurological = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkNeurological"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNeuorological() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtNeuorological = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtNeuorological"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkHeart, whose companion box is txtheartVascular.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkHeart() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkHeart = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkHeart"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtheartVascular() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtheartVascular = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtheartVascular"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkVulva, paired with txtVulva.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkVulva() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkVulva = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkVulva"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtVulva() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtVulva = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtVulva"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkVagina, paired with txtVagina.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkVagina() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkVagina = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkVagina"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtVagina() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtVagina = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtVagina"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkFornices, paired with txtFornices.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkFornices() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkFornices = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkFornices"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtFornices() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtFornices = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtFornices"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        ' maxlength is set before style here, the reverse of the sibling builders; attribute order
        ' changes only the order in the rendered tag, not behaviour.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkUterus, paired with txtuterus, whose ID starts in lower case after the prefix.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkUterus() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkUterus = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkUterus"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtuterus() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtuterus = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtuterus"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkCervix, paired with txtCervix.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkCervix() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkCervix = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkCervix"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCervix() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtCervix = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtCervix"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds chkAdnexa, paired with txtAdnexa, the last checkbox and textarea pair in this
    ''' section.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkAdnexa() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkAdnexa = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkAdnexa"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return __ctrl
    End Function
    
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAdnexa() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        Me.txtAdnexa = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Disabled = True
        __ctrl.ID = "txtAdnexa"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds txtDate as a read-only text box at 20% width with no length limit.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDate() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
        Me.txtDate = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtDate"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20%;")
        ' readonly is a boolean HTML attribute, so the browser blocks typing whatever value it
        ' carries, yet it still submits the field, and server code can set Value freely.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds txtWeeks, the only text input in this section that filters keystrokes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtWeeks() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
        Me.txtWeeks = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtWeeks"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width:87%;")
        ' MaxLength 3 renders maxlength="3", so the browser stops after three characters such as
        ' 280; HtmlInputText does not recheck the length of a posted value.
        __ctrl.MaxLength = 3
        ' The handler returns numOnly's result, so whenever that function returns false the
        ' browser cancels the key; text pasted in does not pass through a keypress handler.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds the Weeks list item; Value and Text are equal, so SelectedValue and SelectedItem.Text
    ''' both give Weeks.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control59() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As New Global.System.Web.UI.WebControls.ListItem()
        __ctrl.Value = "Weeks"
        __ctrl.Text = "Weeks"
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds the Days list item with matching Value and Text, the second entry of the unit list.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control60() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As New Global.System.Web.UI.WebControls.ListItem()
        __ctrl.Value = "Days"
        __ctrl.Text = "Days"
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Fills whatever ListItemCollection it is handed with Weeks then Days; its caller passes
    ''' ddlweeks.Items.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control58(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)
        Dim weeksItem As Global.System.Web.UI.WebControls.ListItem = Me.__BuildControl__control59()
        ' Weeks is added first and lands at index 0; with nothing marked selected, a DropDownList
        ' selects its first item, so ddlweeks shows Weeks until the user changes it.
        __ctrl.Add(weeksItem)
        Dim daysItem As Global.System.Web.UI.WebControls.ListItem = Me.__BuildControl__control60()
        ' Days follows at index 1; swapping these two Add calls would make Days the default.
        __ctrl.Add(daysItem)
    End Sub
    
    ''' <summary>
    ''' Builds the ddlweeks dropdown and fills it through the Weeks/Days helper.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddlweeks() As Global.System.Web.UI.WebControls.DropDownList
        Dim __ctrl As New Global.System.Web.UI.WebControls.DropDownList()
        Me.ddlweeks = __ctrl
        __ctrl.TemplateControl = Me
        ' Applying the stylesheet theme skin before the ID, style and items are set lets the
        ' explicit settings that follow override any skin values.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlweeks"
        ' The width goes out as a raw style attribute rather than through the Width property, so
        ' reading ddlweeks.Width in code does not return the 90%.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width:90%;")
        Me.__BuildControl__control58(__ctrl.Items)
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds txtDays with the same three-character limit as txtWeeks but no keypress handler, so
    ''' the browser lets non-digit characters through.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDays() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
        Me.txtDays = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtDays"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width:74%;")
        __ctrl.MaxLength = 3
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds txtAmnoticFluid; MaxLength 15 lets the browser accept up to fifteen characters, five
    ''' times the room given to txtWeeks.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAmnoticFluid() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
        Me.txtAmnoticFluid = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtAmnoticFluid"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width:73%;")
        __ctrl.MaxLength = 15
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds txtPresentations with the same 73% width and fifteen-character limit as
    ''' txtAmnoticFluid.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPresentations() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
        Me.txtPresentations = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtPresentations"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width:73%;")
        __ctrl.MaxLength = 15
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds a table cell that holds only static markup, a Maturity label with surrounding line
    ''' breaks and indentation.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control62() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' The label has no for attribute, so clicking it does not focus txtMaturity; it serves
        ' only as text.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                        <label>Maturity</label>" & vbCrLf & "                                    "))
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Builds txtMaturity, a 73% wide text input limited to ten characters.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtMaturity() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
        Me.txtMaturity = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtMaturity"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width:73%;")
        ' MaxLength 10 renders maxlength="10", so the browser refuses an eleventh typed character.
        __ctrl.MaxLength = 10
        Return __ctrl
    End Function
    
End Class
End Namespace
