Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class emr_antenatalnotes_aspx
    Inherits Global.EMR_AntenatalNotes

    ''' <summary>
    ''' Builds the discussion section of the antenatal notes page as topic pairs: one method creates
    ''' an HtmlInputCheckBox and another an HtmlTextArea, each storing the new control in the page
    ''' field of that name, setting its ID, CSS class and limits, and returning it for its caller to
    ''' place in the control tree. Every textarea here starts disabled with a browser-side maxlength
    ''' of 70, except the complications box at 3000. The Risk of IVD row is built from two table
    ''' cells, one wrapping its checkbox and one holding a label aimed at it by ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtworkplan() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtworkplan = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtworkplan"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the exercise checkbox; the field is assigned before any property is set, so the
    ''' page's chkexercise field and the returned control are the same object, and page code reads
    ''' Checked through that field once the tree is built.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkexercise() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkexercise = ctrl
        ' Records this page as the template that contains the checkbox, which template-relative
        ' operations such as resolving relative URLs use as their base.
        ctrl.TemplateControl = Me
        ' HtmlInputCheckBox already renders type checkbox, so writing the same value through the
        ' attribute bag leaves the rendered type unchanged.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkexercise"
        ' clscheckbox is the class every checkbox builder in this section sets, so one stylesheet
        ' rule restyles all of them.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the exercise notes box shown next to chkexercise; nothing in either builder links the
    ''' two controls.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtexercise() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtexercise = ctrl
        ctrl.TemplateControl = Me
        ' Disabled renders the disabled attribute; browsers block typing in a disabled textarea
        ' and leave it out of the submitted form, so it posts no text back while it stays
        ' disabled.
        ctrl.Disabled = True
        ctrl.ID = "txtexercise"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ' HtmlTextArea has no MaxLength property, so the limit goes through the attribute bag as
        ' plain HTML; the browser refuses a 71st typed character, but HtmlTextArea does not check
        ' the length of a posted value.
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the coitus checkbox with the same field, class and ID pattern as the exercise
    ''' checkbox.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkCoitus() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkCoitus = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ' The ID feeds the control's UniqueID, the form key under which the browser posts the
        ' checked state and from which LoadPostData reads it back, so it must not change between
        ' requests.
        ctrl.ID = "chkCoitus"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the coitus notes box, disabled and held to the shared 70-character limit.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtCoitus() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtCoitus = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtCoitus"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        ' A 97% width is taken from the containing block, so inside a 200-pixel cell the box is
        ' about 194 pixels wide, leaving a small gap at the edge.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the rest checkbox; browsers omit unticked boxes from the form, and LoadPostData
    ''' treats a missing key as unchecked, so only a ticked box sends anything.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkRest() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkRest = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkRest"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the rest notes box with the same disabled state, class, width and 70-character limit
    ''' as the other topic boxes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtRest() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtRest = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtRest"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the travel checkbox, paired with txtTravel.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkTravel() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkTravel = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkTravel"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the travel notes box; it is returned with no children, so it renders with no starting
    ''' text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtTravel() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtTravel = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtTravel"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the checkbox for the premature topic, paired with txtpremature.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkPremature() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkPremature = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkPremature"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtpremature() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtpremature = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtpremature"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        ' Written without the space after the colon; CSS reads width:97% and width: 97% the same
        ' way, so this box matches the others.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds chkPregComplications; its companion textarea has the ID txtComplications, so swapping
    ''' the chk prefix for txt does not find it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkPregComplications() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkPregComplications = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkPregComplications"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the complications box, the one topic textarea in this section given room for long
    ''' notes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtComplications() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtComplications = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtComplications"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        ' 3000 rather than 70, so a note here may run about 43 times longer than in any other
        ' topic box in this section.
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "3000")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds chkprenatalclass, whose companion box is txtprenatalclasses, again not a plain prefix
    ''' swap.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkprenatalclass() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkprenatalclass = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkprenatalclass"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the prenatal classes notes box with the shared 70-character limit.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtprenatalclasses() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtprenatalclasses = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtprenatalclasses"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds chkdentalcare, paired with the box txtDentalCare.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkdentalcare() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkdentalcare = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkdentalcare"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDentalCare() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtDentalCare = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtDentalCare"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds chkBrestfeeding, paired with the box txtBreastfeed; the spellings differ, so each ID
    ''' has to be used exactly as written when script or page code refers to it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkBrestfeeding() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkBrestfeeding = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkBrestfeeding"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtBreastfeed() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtBreastfeed = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtBreastfeed"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkNutrition() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkNutrition = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkNutrition"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds txtNutrition; no builder here clears Disabled, so it leaves this method disabled like
    ''' its siblings.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtNutrition() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtNutrition = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtNutrition"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkDiet() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkDiet = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkDiet"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDiet() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtDiet = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtDiet"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkBreastCare() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkBreastCare = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkBreastCare"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtBreastCare() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtBreastCare = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtBreastCare"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds chkFMCounts, paired with the box txtFMcount.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkFMCounts() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkFMCounts = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkFMCounts"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtFMcount() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtFMcount = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtFMcount"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkPainRelief() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkPainRelief = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkPainRelief"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPainRelief() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtPainRelief = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtPainRelief"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds chkDeliveryType; no Checked value is set, so it starts unticked on first render.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkDeliveryType() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkDeliveryType = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkDeliveryType"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDeliveryType() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtDeliveryType = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtDeliveryType"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkLabourSupport() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkLabourSupport = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkLabourSupport"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the labour support box, the one topic textarea here created with starting content.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtLabourSupport() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtLabourSupport = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtLabourSupport"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        ' AddParsedSubObject is reached through IParserAccessor because the control does not
        ' expose it publicly; HtmlTextArea accepts only literal children, which become its text.
        Dim parser As IParserAccessor = ctrl
        ' The single space becomes the box's starting text, so Value reads as one space rather
        ' than blank until it is edited, and an emptiness check on this box has to trim first.
        parser.AddParsedSubObject(New LiteralControl(" "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds chkEarlydischarge, paired with txtEarlydischarge.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkEarlydischarge() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkEarlydischarge = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkEarlydischarge"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtEarlydischarge() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtEarlydischarge = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtEarlydischarge"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds chkRoomin, paired with txtRoomin.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkRoomin() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkRoomin = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkRoomin"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtRoomin() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtRoomin = ctrl
        ctrl.TemplateControl = Me
        ctrl.Disabled = True
        ctrl.ID = "txtRoomin"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Risk of IVD checkbox; it is called from __BuildControl__control79, which places
    ''' it inside a table cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkRiskIVD() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkRiskIVD = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkRiskIVD"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the table cell holding the Risk of IVD checkbox; children are added in order, so the
    ''' whitespace literal renders before the checkbox input.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control79() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim checkBox As HtmlInputCheckBox
        Dim parser As IParserAccessor = cell
        ' A line break plus indentation; browsers collapse it to at most one space before the
        ' checkbox.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ' Calling the checkbox builder here also fills the chkRiskIVD field, so that field is set
        ' as a side effect of building this cell.
        checkBox = __BuildControlchkRiskIVD()
        parser.AddParsedSubObject(checkBox)
        Return cell
    End Function

    ''' <summary>
    ''' Builds the neighbouring cell, which holds only static label markup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control80() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        ' The label's for names chkRiskIVD, so clicking the text toggles the checkbox in the
        ' browser as long as the checkbox is rendered with that exact id.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <label for=""chkRiskIVD"">Risk of IVD</label>"))
        Return cell
    End Function

    ''' <summary>
    ''' Builds the Risk of IVD notes box: disabled, 97% wide and held to 70 characters.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtRiskIVD() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtRiskIVD = ctrl
        ctrl.Disabled = True
        ctrl.ID = "txtRiskIVD"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return ctrl
    End Function
End Class
End Namespace
