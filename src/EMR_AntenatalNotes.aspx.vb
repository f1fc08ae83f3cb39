' Code-behind for an antenatal notes page. On the first load it checks the session, binds an empty
' table to the rptPregDetail repeater, keeps any Format query value in hdnFormat, fills the blood
' group list sorted by alias, sets hidSaveflag to "F" and then calls LoadAntenatalNotes. On every
' request, postbacks included, it registers the date picker scripts and calls HideFields when Type
' is HIDECOLUMNS. InitialiseRepeater rebinds the repeater to an empty table with named columns.
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Data.SqlTypes
Imports System.Data
Imports System.Data.SqlClient
Imports CylazaFx40.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.Configuration
Partial Class EMR_AntenatalNotes
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim objGen As GenFunction
        If Not IsPostBack Then
            objGen = New GenFunction
            objGen.CheckSession()
            Dim dt As New DataTable
            ' A DataTable with no columns or rows renders the repeater with no items.
            rptPregDetail.DataSource = dt
            rptPregDetail.DataBind()
            ' Len of a missing query value is 0, so hdnFormat keeps its markup value when Format
            ' is absent.
            If Len(Request("Format")) > 0 Then hdnFormat.Value = Request("Format")
            Dim objBloodBank As New BloodBankBLL
            Dim dv As New DataView
            Dim dtBloodGroups As New DataTable
            dtBloodGroups = objBloodBank.GetBloodGroups("")
            dv = dtBloodGroups.DefaultView
            dv.Sort = "BGC_Alias asc"
            cmb_bloodgroup.Items.Clear()
            cmb_bloodgroup.DataSource = dv
            cmb_bloodgroup.DataTextField = "BGC_Alias"
            cmb_bloodgroup.DataValueField = "BG_Code"
            cmb_bloodgroup.DataBind()
            ' The placeholder is inserted after DataBind, so the bind does not clear it and it
            ' stays at index 0.
            cmb_bloodgroup.Items.Insert(0, "--Select Blood Group--")
            Me.hidSaveflag.Value = "F"
            LoadAntenatalNotes()
        End If

        RunScript("setDatePicker();", False)
        RunScript("Initialisedatepick();", False)
        ' An exact, case-sensitive match, so a missing Type or "hidecolumns" leaves every row
        ' visible.
        If Request("Type") = "HIDECOLUMNS" Then
            HideFields()
        End If
    End Sub
    Public Sub InitialiseRepeater()
        ' The columns are untyped and no rows are added, so the repeater binds to zero items.
        Dim dt As New DataTable
        dt.Columns.Add("PP_SLNo")
        dt.Columns.Add("PP_YEAR")
        dt.Columns.Add("PP_GENDER")
        dt.Columns.Add("PP_GESTAGE")
        dt.Columns.Add("PP_BIRTHWT")
        dt.Columns.Add("PP_DELTYPE")
        dt.Columns.Add("PP_BIRTHPLACE")
        dt.Columns.Add("PP_DURATION")
        dt.Columns.Add("PPC_CURRSTATUS")
        dt.Columns.Add("PP_COMMENTS")
        dt.Columns.Add("Saved")
        dt.Columns.Add("Removed")
        dt.Columns.Add("OPN_KEY")
        rptPregDetail.DataSource = dt
        rptPregDetail.DataBind()
        RunScript("setDatePicker();", False)
    End Sub
    Public Sub HideFields()
        ' A server control with Visible set to False is not rendered into the HTML at all.
        trMaturity.Visible = False
        trDoppler.Visible = False
        trEctopic.Visible = False
        trRatios.Visible = False
        trRiskIVD.Visible = False
        trCircumcision.Visible = False
        trOthers.Visible = False
    End Sub
End Class
