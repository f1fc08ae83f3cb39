Partial Public Class EMR_AntenatalNotes
    Inherits System.Web.UI.Page

    '''<summary>
    '''ScriptManager1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager

    '''<summary>
    '''updateProgress1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents updateProgress1 As Global.System.Web.UI.UpdateProgress

    '''<summary>
    '''hdnFormat control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnFormat As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnChanged control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnChanged As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selCoursestatus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selCoursestatus As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''txtGravida control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtGravida As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtPara control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPara As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtlivebirth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtlivebirth As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txttotabortions control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txttotabortions As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtEctopic control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtEctopic As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtStillbirths control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtStillbirths As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''rptPregDetail control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rptPregDetail As Global.System.Web.UI.WebControls.Repeater

    '''<summary>
    '''txtMenstrualHistory control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMenstrualHistory As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtMaritalHistory control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMaritalHistory As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtTreatmentInfertility control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtTreatmentInfertility As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtMedicalHistory control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMedicalHistory As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtSurgicalHistory control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSurgicalHistory As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtFamilyHistory control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtFamilyHistory As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtConginatal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtConginatal As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtAllergies control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAllergies As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''cmb_bloodgroup control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmb_bloodgroup As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''txtLMP control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtLMP As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtEstimated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtEstimated As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''chkUS control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkUS As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtUS control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtUS As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''chkRevisedEDD control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkRevisedEDD As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtRevised control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRevised As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''rbtnlconfident control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbtnlconfident As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''txtmenarcheyear control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtmenarcheyear As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtprevCycles control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtprevCycles As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtMaritalYear control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMaritalYear As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtUTI control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtUTI As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtneonataldeath control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtneonataldeath As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtheavybirthweight control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtheavybirthweight As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txttotalpregnancies control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txttotalpregnancies As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtlowestbirthweight control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtlowestbirthweight As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtAanemia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAanemia As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtTorchInf control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtTorchInf As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtOthers control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtOthers As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtMicturition control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMicturition As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtBowels control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBowels As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtFlow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtFlow As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDymenorrhoea control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDymenorrhoea As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''rbtnlMenstrualBleeding control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbtnlMenstrualBleeding As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''rbtnlCoitlableeding control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbtnlCoitlableeding As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''rbtnlMenipausalbleeding control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbtnlMenipausalbleeding As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''txtphyexmdate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtphyexmdate As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''chkHeadNeckthyroid control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkHeadNeckthyroid As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtHeadNeck control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHeadNeck As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkENT control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkENT As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtENT control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtENT As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkTeeth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkTeeth As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtTeeth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtTeeth As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkBreastNipple control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkBreastNipple As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtBreastNipple control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBreastNipple As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkRespiratorySystem control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkRespiratorySystem As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtRespiratory control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRespiratory As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkAbdomen control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkAbdomen As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtAbdomen control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAbdomen As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkCytology control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkCytology As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtCytology control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCytology As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkNeurological control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkNeurological As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtNeuorological control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtNeuorological As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkHeart control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkHeart As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtheartVascular control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtheartVascular As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkVulva control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkVulva As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtVulva control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtVulva As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkVagina control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkVagina As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtVagina control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtVagina As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkFornices control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkFornices As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtFornices control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtFornices As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkUterus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkUterus As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtuterus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtuterus As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkCervix control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkCervix As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtCervix control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCervix As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkAdnexa control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkAdnexa As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtAdnexa control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAdnexa As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDate As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtWeeks control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtWeeks As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ddlweeks control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ddlweeks As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''txtDays control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDays As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtAmnoticFluid control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAmnoticFluid As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtPresentations control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPresentations As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtMaturity control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMaturity As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''trMaturity control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents trMaturity As Global.System.Web.UI.HtmlControls.HtmlTableRow

    '''<summary>
    '''txtBPD control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBPD As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtFL control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtFL As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtAC control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAC As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtEFW control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtEFW As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDoppler control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDoppler As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''trDoppler control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents trDoppler As Global.System.Web.UI.HtmlControls.HtmlTableRow

    '''<summary>
    '''txtCRL control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCRL As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtPL control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPL As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtGS control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtGS As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtYS control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtYS As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRatio control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRatio As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''trRatios control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents trRatios As Global.System.Web.UI.HtmlControls.HtmlTableRow

    '''<summary>
    '''txtNT control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtNT As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtHC control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHC As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtAFI control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAFI As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtFH control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtFH As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtEctopicUS control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtEctopicUS As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''trEctopic control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents trEctopic As Global.System.Web.UI.HtmlControls.HtmlTableRow

    '''<summary>
    '''txtPlacenta control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPlacenta As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtGenderDescs control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtGenderDescs As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtUSComments control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtUSComments As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''rbtnlassessment control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbtnlassessment As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''txtpelvic control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtpelvic As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtAntenatalNotes control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAntenatalNotes As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtGenCounselling control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtGenCounselling As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkSmoking control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkSmoking As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtSmoking control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSmoking As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkAlcohol control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkAlcohol As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtAlcohol control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAlcohol As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkDruguse control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkDruguse As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtDruguse control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDruguse As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkworkplan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkworkplan As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtworkplan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtworkplan As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkexercise control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkexercise As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtexercise control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtexercise As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkCoitus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkCoitus As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtCoitus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCoitus As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkRest control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkRest As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtRest control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRest As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkTravel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkTravel As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtTravel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtTravel As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkPremature control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkPremature As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtpremature control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtpremature As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkPregComplications control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkPregComplications As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtComplications control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtComplications As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkprenatalclass control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkprenatalclass As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtprenatalclasses control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtprenatalclasses As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkdentalcare control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkdentalcare As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtDentalCare control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDentalCare As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkBrestfeeding control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkBrestfeeding As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtBreastfeed control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBreastfeed As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkNutrition control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkNutrition As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtNutrition control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtNutrition As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkDiet control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkDiet As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtDiet control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDiet As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkBreastCare control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkBreastCare As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtBreastCare control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBreastCare As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkFMCounts control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkFMCounts As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtFMcount control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtFMcount As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkPainRelief control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkPainRelief As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtPainRelief control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPainRelief As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkDeliveryType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkDeliveryType As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtDeliveryType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDeliveryType As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkLabourSupport control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkLabourSupport As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtLabourSupport control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtLabourSupport As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkEarlydischarge control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkEarlydischarge As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtEarlydischarge control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtEarlydischarge As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkRoomin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkRoomin As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtRoomin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRoomin As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkRiskIVD control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkRiskIVD As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtRiskIVD control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRiskIVD As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''trRiskIVD control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents trRiskIVD As Global.System.Web.UI.HtmlControls.HtmlTableRow

    '''<summary>
    '''chkCircumcision control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkCircumcision As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtCircumcision control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCircumcision As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''trCircumcision control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents trCircumcision As Global.System.Web.UI.HtmlControls.HtmlTableRow

    '''<summary>
    '''chkOthers control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkOthers As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtDiscussionOthers control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDiscussionOthers As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''trOthers control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents trOthers As Global.System.Web.UI.HtmlControls.HtmlTableRow

    '''<summary>
    '''divconfirmation control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divconfirmation As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hidSaveflag control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hidSaveflag As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hidOPNKey control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hidOPNKey As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hidStartOpnKey control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hidStartOpnKey As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnMode control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnMode As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''UpdatePanel2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdatePanel2 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''btSave control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btSave As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''updButtons control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents updButtons As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''PrevPregnancies control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PrevPregnancies As Global.System.Web.UI.HtmlControls.HtmlForm

    Public Sub New()
    End Sub
End Class
