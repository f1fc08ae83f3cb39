Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class emr_antenatalnotes_aspx
    Inherits Global.EMR_AntenatalNotes

    ''' <summary>
    ''' Builds the menstrual-history text area and stores it in the page's txtMenstrualHistory
    ''' field. It returns the same instance so the caller can place it in the page's control tree.
    ''' The field is assigned before any property is set, so page code that reads the field sees the
    ''' instance configured here. Calling the builder a second time would repoint the field at a
    ''' new, unattached control.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtMenstrualHistory() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea = New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        txtMenstrualHistory = __ctrl
        ' Sets this page as the template that contains the control, which ASP.NET uses when it
        ' resolves relative paths for it.
        __ctrl.TemplateControl = Me
        ' The ID becomes the rendered id and the base of the posted field name, and posted text is
        ' matched back to this control by that name. Renaming it changes both the markup and how
        ' the value binds on postback.
        __ctrl.ID = "txtMenstrualHistory"
        ' Attributes set through IAttributeAccessor are written into the tag as given, so this 90%
        ' width is measured against the containing element.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ' HtmlTextArea has no MaxLength property, so the 3000-character cap is added as a raw
        ' maxlength attribute. The browser applies it while the user types, but nothing in this
        ' method checks the length of the posted text.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "3000")
        ' Class tokens are split on whitespace, so the leading space changes nothing. The four
        ' names are what stylesheet and script selectors match on, and dropping one takes this box
        ' out of the rules that select it.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", " clstextarea Dictionary EnableTemplate EMRTemplate")
        ' data-templtype puts a per-box key, MENSTRUALHIST here, into the markup. Each
        ' template-enabled text area in this class carries a different key, and the key is set
        ' apart from the ID, so renaming the control leaves the key unchanged.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-templtype", "MENSTRUALHIST")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the marital-history text area the same way and assigns it to txtMarital History's
    ''' field first. It uses the same 90% width, 3000-character browser cap and template classes,
    ''' and differs from the menstrual box only in its ID and its MARITALHIST key.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtMaritalHistory() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea = New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        txtMaritalHistory = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtMaritalHistory"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "3000")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", " clstextarea Dictionary EnableTemplate EMRTemplate")
        ' MARITALHIST must stay distinct from the other boxes' keys, because the key, not the ID,
        ' is what sets each template-enabled box apart in the markup.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-templtype", "MARITALHIST")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the infertility-treatment text area with the shared template setup and assigns it to
    ''' txtTreatmentInfertility.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtTreatmentInfertility() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea = New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        txtTreatmentInfertility = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtTreatmentInfertility"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "3000")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", " clstextarea Dictionary EnableTemplate EMRTemplate")
        ' The key is TREATMENT rather than a form of the ID, so a search for the ID will not find
        ' uses of this key.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-templtype", "TREATMENT")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the medical-history text area. Unlike its siblings, it fixes a 96px height and allows
    ''' 4000 characters instead of 3000.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtMedicalHistory() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea = New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        txtMedicalHistory = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtMedicalHistory"
        ' The explicit height gives this box a fixed starting size, while the other history boxes
        ' set only their width.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 90%;height: 96px;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", " clstextarea Dictionary EnableTemplate EMRTemplate")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-templtype", "MEDHISTORY")
        ' maxlength is set last here, but it is an independent attribute, so its place in the
        ' sequence does not affect the cap the browser applies (4000 characters).
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "4000")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the surgical-history text area and assigns it to txtSurgicalHistory, using the same
    ''' width, 3000 cap and template classes as the menstrual box, with key SURGICALHIST.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtSurgicalHistory() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea = New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        txtSurgicalHistory = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtSurgicalHistory"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "3000")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", " clstextarea Dictionary EnableTemplate EMRTemplate")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-templtype", "SURGICALHIST")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the family-history text area and assigns it to txtFamilyHistory, using the shared
    ''' template setup with key FAMILYHIST.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtFamilyHistory() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea = New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        txtFamilyHistory = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtFamilyHistory"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "3000")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", " clstextarea Dictionary EnableTemplate EMRTemplate")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-templtype", "FAMILYHIST")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the text area held in txtConginatal, using the shared template setup. Its key is
    ''' GENETICDISORD, which does not follow the control's ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtConginatal() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea = New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        txtConginatal = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtConginatal"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "3000")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", " clstextarea Dictionary EnableTemplate EMRTemplate")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-templtype", "GENETICDISORD")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the allergies text area and assigns it to txtAllergies, with the same 3000 cap and
    ''' template classes and the key ALLERGIES.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtAllergies() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea = New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        txtAllergies = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtAllergies"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "3000")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", " clstextarea Dictionary EnableTemplate EMRTemplate")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-templtype", "ALLERGIES")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the blood-group select and assigns it to cmb_bloodgroup. Only the ID is set and no
    ''' options are added here, so the select starts with an empty option list.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmb_bloodgroup() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        cmb_bloodgroup = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "cmb_bloodgroup"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the text input held in txtLMP. It is read-only and carries the Mandatory class.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtLMP() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtLMP = __ctrl
        __ctrl.TemplateControl = Me
        ' The parameterless HtmlInputText constructor already produces a text input, so setting
        ' type to text again keeps the rendered type the same.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtLMP"
        ' readonly is a boolean HTML attribute, so an empty value is enough: the user cannot type
        ' in the box, but its value is still included in the form post.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: 20%; width: 53%;")
        ' Mandatory is the only class on this input. It is a selector hook, and removing it takes
        ' the box out of any rule that matches that class.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the read-only input held in txtEstimated. It carries both the datepick and Mandatory
    ''' classes, so selectors for either class match it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtEstimated() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtEstimated = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtEstimated"
        ' The field is read-only but not disabled, so whatever value is placed in it still posts
        ' back to the server.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: 3px; width: 40%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "datepick Mandatory")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the checkbox held in chkUS. Checked is never set, so it renders unchecked on first
    ''' load.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlchkUS() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        chkUS = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkUS"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left:8%;vertical-align:middle;")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtUS. It is both read-only and disabled, and it carries the
    ''' datepick class.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtUS() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtUS = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "")
        __ctrl.ID = "txtUS"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: 5%; width: 40%;")
        ' Disabled renders the disabled attribute. Browsers leave disabled fields out of the form
        ' post, so while it stays disabled the server receives no value for txtUS, unlike the
        ' read-only txtLMP.
        __ctrl.Disabled = True
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "datepick")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the checkbox held in chkRevisedEDD. It starts unchecked and differs from chkUS only
    ''' in its ID and left margin.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlchkRevisedEDD() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        chkRevisedEDD = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkRevisedEDD"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left:1%;vertical-align:middle;")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtRevised. Like txtUS, it is read-only and disabled with the
    ''' datepick class, so its value is not posted while it stays disabled.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtRevised() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtRevised = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "")
        __ctrl.ID = "txtRevised"
        __ctrl.Disabled = True
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: 2%; width:23%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "datepick")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates the Yes item, value Y, for rbtnlconfident. It is the one item in that pair marked
    ''' Selected, so the list opens with Yes chosen.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control47() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        __ctrl.Value = "Y"
        __ctrl.Selected = True
        __ctrl.Text = "Yes"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates the No item, value N. It is not selected, so it only becomes the choice when the
    ''' user picks it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control48() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        __ctrl.Value = "N"
        __ctrl.Text = "No"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the collection it is given with Yes then No. This order fixes the item indexes: Y is
    ''' at index 0 and N at index 1. Swapping the two Add calls changes the display order and any
    ''' lookup by index.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control46(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)
        Dim firstItem As Global.System.Web.UI.WebControls.ListItem = __BuildControl__control47()
        __ctrl.Add(firstItem)
        Dim secondItem As Global.System.Web.UI.WebControls.ListItem = __BuildControl__control48()
        __ctrl.Add(secondItem)
    End Sub

    ''' <summary>
    ''' Builds the horizontal Yes/No radio list held in rbtnlconfident and fills it through the item
    ''' builders above. After the build, SelectedValue is Y.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrbtnlconfident() As Global.System.Web.UI.WebControls.RadioButtonList
        Dim __ctrl As Global.System.Web.UI.WebControls.RadioButtonList = New Global.System.Web.UI.WebControls.RadioButtonList()
        rbtnlconfident = __ctrl
        __ctrl.TemplateControl = Me
        ' The page's style-sheet skin is applied before the ID, direction and style are set, so
        ' these explicit settings override any skin value for the same property.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "rbtnlconfident"
        ' Horizontal places Yes and No side by side instead of stacking them.
        __ctrl.RepeatDirection = Global.System.Web.UI.WebControls.RepeatDirection.Horizontal
        ' The float:left style goes onto the list's outer element, which lets the content that
        ' follows sit beside it.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "float:left;")
        ' The items are added to this control's own Items collection, so the list owns the two new
        ' ListItem instances.
        __BuildControl__control46(__ctrl.Items)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtmenarcheyear. It has a 6-character limit and, unlike the year
    ''' field below, no keypress filter, so any characters up to that length can be typed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtmenarcheyear() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtmenarcheyear = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtmenarcheyear"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: 4%; width: 69%;")
        ' MaxLength renders as maxlength, which limits typing in the browser to 6 characters.
        __ctrl.MaxLength = 6
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the text area held in txtprevCycles. It has a 3000-character browser cap but none of
    ''' the template classes or data-templtype key, so selectors aimed at template boxes do not
    ''' match it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtprevCycles() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea = New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        txtprevCycles = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtprevCycles"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: 2%; width: 70%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "3000")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtMaritalYear. It limits input to four characters and passes each
    ''' keypress through numOnly.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtMaritalYear() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtMaritalYear = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtMaritalYear"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: 2%; width: 39%;")
        __ctrl.MaxLength = 4
        ' The onkeypress handler returns numOnly's result. A false return from an inline keypress
        ' handler cancels the key, so what numOnly decides is what the user can type.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the text area held in txtUTI. It is 97% wide and 96px high with a 4000-character
    ''' browser cap, and it has no template classes or key.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtUTI() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea = New Global.System.Web.UI.HtmlControls.HtmlTextArea()
        txtUTI = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtUTI"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;height: 96px;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "4000")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtneonataldeath, filtered by numOnly and limited to 2 characters,
    ''' so the longest entry is a two-character value such as 99.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtneonataldeath() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtneonataldeath = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtneonataldeath"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 40%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
        __ctrl.MaxLength = 2
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtheavybirthweight, filtered by numDotOnly and limited to 7
    ''' characters. For example, 3250.50 uses all seven, four digits, a dot and two digits, so a
    ''' longer value cannot be typed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtheavybirthweight() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtheavybirthweight = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtheavybirthweight"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        __ctrl.MaxLength = 7
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txttotalpregnancies with the same numOnly filter and 2-character
    ''' limit as txtneonataldeath.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxttotalpregnancies() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txttotalpregnancies = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txttotalpregnancies"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 40%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
        __ctrl.MaxLength = 2
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtlowestbirthweight. It uses the same numDotOnly filter,
    ''' 7-character limit and 80% width as txtheavybirthweight, so both weights accept input of the
    ''' same form.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtlowestbirthweight() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtlowestbirthweight = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtlowestbirthweight"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%;")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        __ctrl.MaxLength = 7
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the free-text input held in txtAanemia. It has a 35-character limit and no keypress
    ''' filter.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtAanemia() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtAanemia = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtAanemia"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 50%;")
        __ctrl.MaxLength = 35
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the free-text input held in txtTorchInf, with the same 50% width and 35-character
    ''' limit as txtAanemia.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtTorchInf() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtTorchInf = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtTorchInf"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 50%;")
        __ctrl.MaxLength = 35
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the free-text input held in txtOthers, matching txtAanemia's 50% width and
    ''' 35-character limit.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtOthers() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtOthers = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtOthers"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 50%;")
        __ctrl.MaxLength = 35
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtMicturition. It has a 25-character limit, no key filter and a
    ''' 60% width.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtMicturition() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtMicturition = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtMicturition"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 60%;")
        __ctrl.MaxLength = 25
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtBowels with a 25-character limit. At 80% width it is wider than
    ''' txtMicturition.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtBowels() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtBowels = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtBowels"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%;")
        __ctrl.MaxLength = 25
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtFlow, with the same 60% width and 25-character limit as
    ''' txtMicturition.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtFlow() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtFlow = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtFlow"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 60%;")
        __ctrl.MaxLength = 25
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the input held in txtDymenorrhoea, with the same 80% width and 25-character limit as
    ''' txtBowels.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtDymenorrhoea() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        txtDymenorrhoea = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtDymenorrhoea"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%;")
        __ctrl.MaxLength = 25
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates a Yes item, value Y, that is not selected. In this pair the default falls on No, the
    ''' reverse of rbtnlconfident.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control50() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        __ctrl.Value = "Y"
        __ctrl.Text = "Yes"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates the No item, value N, marked Selected, so rbtnlMenstrualBleeding opens with No
    ''' chosen.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control51() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        __ctrl.Value = "N"
        __ctrl.Selected = True
        __ctrl.Text = "No"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Adds Yes then No to the collection it is given, keeping Y at index 0 and N at index 1, as in
    ''' the rbtnlconfident list.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control49(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)
        Dim firstItem As Global.System.Web.UI.WebControls.ListItem = __BuildControl__control50()
        __ctrl.Add(firstItem)
        Dim secondItem As Global.System.Web.UI.WebControls.ListItem = __BuildControl__control51()
        __ctrl.Add(secondItem)
    End Sub

    ''' <summary>
    ''' Builds the horizontal Yes/No list held in rbtnlMenstrualBleeding. It sets no style
    ''' attribute, so only the skin and page styles decide its layout.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrbtnlMenstrualBleeding() As Global.System.Web.UI.WebControls.RadioButtonList
        Dim __ctrl As Global.System.Web.UI.WebControls.RadioButtonList = New Global.System.Web.UI.WebControls.RadioButtonList()
        rbtnlMenstrualBleeding = __ctrl
        __ctrl.TemplateControl = Me
        ' The skin is applied first so the ID and direction set next take precedence over the
        ' skin.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "rbtnlMenstrualBleeding"
        __ctrl.RepeatDirection = Global.System.Web.UI.WebControls.RepeatDirection.Horizontal
        __BuildControl__control49(__ctrl.Items)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates the unselected Yes item, value Y, for the rbtnlCoitlableeding pair.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control53() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        __ctrl.Value = "Y"
        __ctrl.Text = "Yes"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates the No item, value N, marked Selected, so rbtnlCoitlableeding opens with No chosen.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control54() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        __ctrl.Value = "N"
        __ctrl.Selected = True
        __ctrl.Text = "No"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Adds Yes then No in that order, so the indexes match the other Yes/No lists.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control52(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)
        Dim firstItem As Global.System.Web.UI.WebControls.ListItem = __BuildControl__control53()
        __ctrl.Add(firstItem)
        Dim secondItem As Global.System.Web.UI.WebControls.ListItem = __BuildControl__control54()
        __ctrl.Add(secondItem)
    End Sub

    ''' <summary>
    ''' Builds the horizontal Yes/No list held in rbtnlCoitlableeding with the same skin-first order
    ''' as rbtnlMenstrualBleeding, so its SelectedValue starts as N.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrbtnlCoitlableeding() As Global.System.Web.UI.WebControls.RadioButtonList
        Dim __ctrl As Global.System.Web.UI.WebControls.RadioButtonList = New Global.System.Web.UI.WebControls.RadioButtonList()
        rbtnlCoitlableeding = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "rbtnlCoitlableeding"
        __ctrl.RepeatDirection = Global.System.Web.UI.WebControls.RepeatDirection.Horizontal
        __BuildControl__control52(__ctrl.Items)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates another unselected Yes item, value Y. Each call returns a new ListItem, so no item
    ''' is shared between lists.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control56() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        __ctrl.Value = "Y"
        __ctrl.Text = "Yes"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates a No item, value N, marked Selected, so the list that receives this pair defaults to
    ''' No.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control57() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        __ctrl.Value = "N"
        __ctrl.Selected = True
        __ctrl.Text = "No"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the collection it is given with Yes then No, so Y sits at index 0 and N at index 1.
    ''' The caller supplies the collection, and whichever list owns it receives the No default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control55(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)
        Dim firstItem As Global.System.Web.UI.WebControls.ListItem = __BuildControl__control56()
        __ctrl.Add(firstItem)
        Dim secondItem As Global.System.Web.UI.WebControls.ListItem = __BuildControl__control57()
        __ctrl.Add(secondItem)
    End Sub
End Class
End Namespace
