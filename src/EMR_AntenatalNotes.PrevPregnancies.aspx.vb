' Keeps the grid of previous pregnancies in the repeater's own hidden fields. Each command
' rebuilds a DataTable from those fields, changes it, and binds it back. The footer row serves as
' the entry form: EditRow copies a chosen row into it and sets hdnMode to "E", and the next AddRow
' either updates that row in place or appends a new one. DeleteRow drops unsaved rows but keeps
' saved ones flagged as removed, and ItemDataBound hides the flagged rows, so they stay in the
' data but disappear from view.
Imports System.Web.Configuration
Imports System.Data.SqlClient
Imports System.Web.Script.Serialization
Imports System.Web.Services
Imports System.Web.UI
Imports Microsoft.VisualBasic
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Drawing



Partial Class EMR_AntenatalNotes
    Inherits System.Web.UI.Page

#Region "Pregnancy details Repeater"

    ''' <summary>
    ''' Handles the three row commands raised from the repeater. A row is identified by the pair of
    ''' serial number and OPN key, which edit and delete receive in CommandArgument as "serial,key".
    ''' The table built below has one column per hidden field in the item template, so the current
    ''' grid can be copied into it and bound back unchanged.
    ''' </summary>
    Protected Sub rptPregDetail_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.RepeaterCommandEventArgs) Handles rptPregDetail.ItemCommand
        Dim arrRowId() As String
        Dim i As Int32

        Dim dtPregDetail As New Data.DataTable
        dtPregDetail.Columns.Add("PP_SLNo")
        dtPregDetail.Columns.Add("PP_YEAR")
        dtPregDetail.Columns.Add("PP_GENDER")
        dtPregDetail.Columns.Add("PP_GESTAGE")
        dtPregDetail.Columns.Add("PP_BIRTHWT")
        dtPregDetail.Columns.Add("PP_DELTYPE")
        dtPregDetail.Columns.Add("PP_BIRTHPLACE")
        dtPregDetail.Columns.Add("PP_DURATION")
        dtPregDetail.Columns.Add("PPC_CURRSTATUS")
        dtPregDetail.Columns.Add("PP_COMMENTS")
        dtPregDetail.Columns.Add("Saved")
        dtPregDetail.Columns.Add("Removed")
        dtPregDetail.Columns.Add("OPN_KEY")
        Dim dRow As Data.DataRow
        Dim ItemSlNo As Integer = 0


        ' Current year as a four-digit string, used below both in a string comparison and, through
        ' implicit conversion, in arithmetic.
        Dim curYear As String = DateTime.Now.ToString("yyyy", System.Globalization.CultureInfo.InvariantCulture)

        ' Cleared on every command and set to "Y" only after an add or update succeeds, so it
        ' reflects this postback alone.
        ViewState("Added") = ""
        Select Case e.CommandName
            Case "AddRow"

                ' The footer template is the repeater's last child control, and its first child is
                ' the container whose FindControl reaches the entry inputs.
                Dim FooterControl As Control = rptPregDetail.Controls(rptPregDetail.Controls.Count - 1).Controls(0)

                ' Each failed check passes a ShowError warning script to RunScript and returns
                ' before any rebind, so the grid and footer keep their posted values.
                If CType(FooterControl.FindControl("txtfooteryear"), HtmlInputText).Value = "" Then
                    RunScript("ShowError('Warning','Year cannot be blank');", False)
                    FooterControl.FindControl("txtfooteryear").Focus()
                    Exit Sub
                ElseIf CType(FooterControl.FindControl("txtfooteryear"), HtmlInputText).Value.Trim().Length < 4 Then
                    RunScript("ShowError('Warning','Enter A Valied Year');", False)
                    Exit Sub

                ElseIf CType(FooterControl.FindControl("txtfooteryear"), HtmlInputText).Value > curYear Then
                    RunScript("ShowError('Warning','Year Must Be Less Than Current Year');", False)
                    FooterControl.FindControl("txtfooteryear").Focus()
                    Exit Sub
                ElseIf CType(FooterControl.FindControl("txtfooteryear"), HtmlInputText).Value < curYear - 150 Then
                    RunScript("ShowError('Warning','Enter A Valied Year');", False)
                    FooterControl.FindControl("txtfooteryear").Focus()
                    Exit Sub

                Else
                    ' Gender may be left blank or be one of M, F, O or T; anything else stops the
                    ' add.
                    If CType(FooterControl.FindControl("txtfootergender"), HtmlInputText).Value = "" Then

                    ElseIf CType(FooterControl.FindControl("txtfootergender"), HtmlInputText).Value = "M" Or CType(FooterControl.FindControl("txtfootergender"), HtmlInputText).Value = "F" Or CType(FooterControl.FindControl("txtfootergender"), HtmlInputText).Value = "O" Or CType(FooterControl.FindControl("txtfootergender"), HtmlInputText).Value = "T" Then

                    Else
                        RunScript("ShowError('Warning','Enter A Valied Gender');", False)
                        FooterControl.FindControl("txtfootergender").Focus()
                        Exit Sub
                    End If


                    ' Copies every existing item back into the table from its hidden fields,
                    ' including items hidden as removed. ItemSlNo ends as the serial of the last
                    ' item, which becomes the base for a new row: items numbered 1, 2, 3 give a
                    ' new serial of 4.
                    For i = 0 To rptPregDetail.Items.Count - 1
                        dRow = dtPregDetail.NewRow()
                        dRow("PP_SLNO") = CType(rptPregDetail.Items(i).FindControl("hidItemSlno"), HtmlInputHidden).Value
                        dRow("PP_YEAR") = CType(rptPregDetail.Items(i).FindControl("hidYear"), HtmlInputHidden).Value
                        dRow("PP_GENDER") = CType(rptPregDetail.Items(i).FindControl("hidGender"), HtmlInputHidden).Value
                        dRow("PP_GESTAGE") = CType(rptPregDetail.Items(i).FindControl("hidGestAge"), HtmlInputHidden).Value
                        dRow("PP_BIRTHWT") = CType(rptPregDetail.Items(i).FindControl("hidBirthWt"), HtmlInputHidden).Value
                        dRow("PP_DELTYPE") = CType(rptPregDetail.Items(i).FindControl("hidDelType"), HtmlInputHidden).Value
                        dRow("PP_BIRTHPLACE") = CType(rptPregDetail.Items(i).FindControl("hidBirthPlace"), HtmlInputHidden).Value
                        dRow("PP_DURATION") = CType(rptPregDetail.Items(i).FindControl("hidDuration"), HtmlInputHidden).Value
                        dRow("PPC_CURRSTATUS") = CType(rptPregDetail.Items(i).FindControl("hidCurStatus"), HtmlInputHidden).Value
                        dRow("PP_COMMENTS") = CType(rptPregDetail.Items(i).FindControl("hidComments"), HtmlInputHidden).Value
                        dRow("Saved") = CType(rptPregDetail.Items(i).FindControl("hidSaved"), HtmlInputHidden).Value
                        dRow("Removed") = CType(rptPregDetail.Items(i).FindControl("hidRemoved"), HtmlInputHidden).Value
                        dRow("OPN_KEY") = CType(rptPregDetail.Items(i).FindControl("hidOPNKey"), HtmlInputHidden).Value
                        dtPregDetail.Rows.Add(dRow)
                        ItemSlNo = dRow("PP_SLNO")
                    Next

                    ' An update happens only when EditRow put the form in edit mode and the row it
                    ' loaded into the footer is still in the table. The match is that table row
                    ' itself, so the assignments below change it in place. The mode is cleared so
                    ' that the next add appends.
                    If dtPregDetail.Select("PP_SLNO='" & CType(FooterControl.FindControl("hidFooterItemSlno"), HtmlInputHidden).Value & "' and OPN_KEY='" & CType(FooterControl.FindControl("hidFooterOPNKey"), HtmlInputHidden).Value & "'").Count <> 0 And hdnMode.Value = "E" Then
                        hdnMode.Value = ""
                        dRow = dtPregDetail.Select("PP_SLNO='" & CType(FooterControl.FindControl("hidfooterItemSlno"), HtmlInputHidden).Value & "' and OPN_KEY='" & CType(FooterControl.FindControl("hidFooterOPNKey"), HtmlInputHidden).Value & "'").FirstOrDefault()
                    Else
                        ' A new row starts as unsaved and not removed.
                        dRow = dtPregDetail.NewRow()
                        dRow("PP_SLNO") = ItemSlNo + 1
                        dRow("Saved") = "F"
                        dRow("Removed") = "F"

                    End If

                    dRow("PP_YEAR") = CType(FooterControl.FindControl("txtfooteryear"), HtmlInputText).Value
                    dRow("PP_GENDER") = CType(FooterControl.FindControl("txtfootergender"), HtmlInputText).Value
                    dRow("PP_GESTAGE") = CType(FooterControl.FindControl("txtfootergestage"), HtmlInputText).Value
                    dRow("PP_BIRTHWT") = CType(FooterControl.FindControl("txtfooterbirthweight"), HtmlInputText).Value
                    dRow("PP_DELTYPE") = CType(FooterControl.FindControl("txtfooterdeliverytype"), HtmlInputText).Value
                    dRow("PP_BIRTHPLACE") = CType(FooterControl.FindControl("txtfooterbirthplace"), HtmlInputText).Value
                    dRow("PP_DURATION") = CType(FooterControl.FindControl("txtfooterduration"), HtmlInputText).Value
                    dRow("PPC_CURRSTATUS") = CType(FooterControl.FindControl("txtFooterCurStatus"), HtmlInputText).Value
                    dRow("PP_COMMENTS") = CType(FooterControl.FindControl("txtfootercomments"), HtmlInputText).Value
                    ' A row loaded for editing keeps its own OPN key, while a fresh entry takes
                    ' the page-level key.
                    If CType(FooterControl.FindControl("hidFooterOPNKey"), HtmlInputHidden).Value = "" Then
                        dRow("OPN_KEY") = hidOPNKey.Value
                    Else
                        dRow("OPN_KEY") = CType(FooterControl.FindControl("hidFooterOPNKey"), HtmlInputHidden).Value
                    End If

                    ' Adds the row only when no existing row matches the footer's serial and key;
                    ' an edited row is already in the table.
                    If dtPregDetail.Select("PP_SLNO='" & CType(FooterControl.FindControl("hidFooterItemSlno"), HtmlInputHidden).Value & "' and OPN_KEY='" & CType(FooterControl.FindControl("hidFooterOPNKey"), HtmlInputHidden).Value & "'").Count = 0 Then
                        dtPregDetail.Rows.Add(dRow)
                    End If


                    ' Binding recreates every item, footer included, so the footer is looked up
                    ' again before focus is moved.
                    dtPregDetail.AcceptChanges()
                    rptPregDetail.DataSource = dtPregDetail
                    rptPregDetail.DataBind()
                    ViewState("Added") = "Y"
                    rptPregDetail.Controls(rptPregDetail.Controls.Count - 1).Controls(0).FindControl("txtfooteryear").Focus()
                End If
            Case "EditRow"
                ' Edit mode is read by the next AddRow. The repeater is not rebound here, so the
                ' grid stays as it was posted.
                hdnMode.Value = "E"
                dtPregDetail.Clear()
                ' arrRowId(0) is the serial and arrRowId(1) is the OPN key.
                arrRowId = e.CommandArgument.ToString().Split(",")

                For i = 0 To rptPregDetail.Items.Count - 1
                    If arrRowId(0) = CType(rptPregDetail.Items(i).FindControl("hidItemSlno"), HtmlInputHidden).Value And arrRowId(1) = CType(rptPregDetail.Items(i).FindControl("hidOPNKey"), HtmlInputHidden).Value Then
                        With rptPregDetail.Controls(rptPregDetail.Controls.Count - 1).Controls(0)
                            ' The footer's hidden serial and key record which row is being edited,
                            ' so AddRow can find it again.
                            CType(.FindControl("hidfooterItemSlno"), HtmlInputHidden).Value = CType(rptPregDetail.Items(i).FindControl("hidItemSlno"), HtmlInputHidden).Value
                            CType(.FindControl("txtfooteryear"), HtmlInputText).Value = CType(rptPregDetail.Items(i).FindControl("hidYear"), HtmlInputHidden).Value
                            CType(.FindControl("txtfootergender"), HtmlInputText).Value = CType(rptPregDetail.Items(i).FindControl("hidGender"), HtmlInputHidden).Value
                            CType(.FindControl("txtfootergestage"), HtmlInputText).Value = CType(rptPregDetail.Items(i).FindControl("hidGestAge"), HtmlInputHidden).Value
                            CType(.FindControl("txtfooterbirthweight"), HtmlInputText).Value = CType(rptPregDetail.Items(i).FindControl("hidBirthWt"), HtmlInputHidden).Value
                            CType(.FindControl("txtfooterdeliverytype"), HtmlInputText).Value = CType(rptPregDetail.Items(i).FindControl("hidDelType"), HtmlInputHidden).Value
                            CType(.FindControl("txtfooterbirthplace"), HtmlInputText).Value = CType(rptPregDetail.Items(i).FindControl("hidBirthPlace"), HtmlInputHidden).Value
                            CType(.FindControl("txtfooterduration"), HtmlInputText).Value = CType(rptPregDetail.Items(i).FindControl("hidDuration"), HtmlInputHidden).Value
                            CType(.FindControl("txtFooterCurStatus"), HtmlInputText).Value = CType(rptPregDetail.Items(i).FindControl("hidCurStatus"), HtmlInputHidden).Value
                            CType(.FindControl("txtfootercomments"), HtmlInputText).Value = CType(rptPregDetail.Items(i).FindControl("hidComments"), HtmlInputHidden).Value
                            CType(.FindControl("hidFooterOPNKey"), HtmlInputHidden).Value = CType(rptPregDetail.Items(i).FindControl("hidOPNKey"), HtmlInputHidden).Value

                        End With

                    End If

                Next
                ' Focus goes to the footer year so the loaded values can be changed and
                ' resubmitted through AddRow.
                rptPregDetail.Controls(rptPregDetail.Controls.Count - 1).Controls(0).FindControl("txtfooteryear").Focus()
            Case "DeleteRow"


                dtPregDetail.Clear()
                arrRowId = e.CommandArgument.ToString().Split(",")

                For i = 0 To rptPregDetail.Items.Count - 1
                    ' Keeps every item except the target, unless the target is saved. An unsaved
                    ' target is simply dropped, while a saved one stays so it can be flagged
                    ' below.
                    If arrRowId(0) <> CType(rptPregDetail.Items(i).FindControl("hidItemSlno"), HtmlInputHidden).Value Or arrRowId(1) <> CType(rptPregDetail.Items(i).FindControl("hidOPNKey"), HtmlInputHidden).Value Or CType(rptPregDetail.Items(i).FindControl("hidSaved"), HtmlInputHidden).Value = "T" Then


                        dRow = dtPregDetail.NewRow()
                        ' Unsaved rows are renumbered on from the row before them; saved rows,
                        ' hidden removed ones included, keep the serial they are stored under. For
                        ' example, deleting unsaved row 2 of three gives serials 1 and 2.
                        ItemSlNo = If(CType(rptPregDetail.Items(i).FindControl("hidSaved"), HtmlInputHidden).Value = "T", CInt(CType(rptPregDetail.Items(i).FindControl("hidItemSlno"), HtmlInputHidden).Value), ItemSlNo + 1)
                        dRow("PP_SLNO") = ItemSlNo
                        dRow("PP_YEAR") = CType(rptPregDetail.Items(i).FindControl("hidYear"), HtmlInputHidden).Value
                        dRow("PP_GENDER") = CType(rptPregDetail.Items(i).FindControl("hidGender"), HtmlInputHidden).Value
                        dRow("PP_GESTAGE") = CType(rptPregDetail.Items(i).FindControl("hidGestAge"), HtmlInputHidden).Value
                        dRow("PP_BIRTHWT") = CType(rptPregDetail.Items(i).FindControl("hidBirthWt"), HtmlInputHidden).Value
                        dRow("PP_DELTYPE") = CType(rptPregDetail.Items(i).FindControl("hidDelType"), HtmlInputHidden).Value
                        dRow("PP_BIRTHPLACE") = CType(rptPregDetail.Items(i).FindControl("hidBirthPlace"), HtmlInputHidden).Value
                        dRow("PP_DURATION") = CType(rptPregDetail.Items(i).FindControl("hidDuration"), HtmlInputHidden).Value
                        dRow("PPC_CURRSTATUS") = CType(rptPregDetail.Items(i).FindControl("hidCurStatus"), HtmlInputHidden).Value
                        dRow("PP_COMMENTS") = CType(rptPregDetail.Items(i).FindControl("hidComments"), HtmlInputHidden).Value
                        dRow("Saved") = CType(rptPregDetail.Items(i).FindControl("hidSaved"), HtmlInputHidden).Value
                        ' The saved target is flagged as removed, which ItemDataBound then hides;
                        ' every other row keeps its current flag.
                        If arrRowId(0) = CType(rptPregDetail.Items(i).FindControl("hidItemSlno"), HtmlInputHidden).Value And arrRowId(1) = CType(rptPregDetail.Items(i).FindControl("hidOPNKey"), HtmlInputHidden).Value And CType(rptPregDetail.Items(i).FindControl("hidSaved"), HtmlInputHidden).Value = "T" Then
                            dRow("Removed") = "T"
                        Else
                            dRow("Removed") = CType(rptPregDetail.Items(i).FindControl("hidRemoved"), HtmlInputHidden).Value
                        End If


                        dRow("OPN_KEY") = CType(rptPregDetail.Items(i).FindControl("hidOPNKey"), HtmlInputHidden).Value
                        dtPregDetail.Rows.Add(dRow)
                    End If

                Next

                ' Rebinding renders the reduced list and raises ItemDataBound for each row.
                dtPregDetail.AcceptChanges()
                rptPregDetail.DataSource = dtPregDetail
                rptPregDetail.DataBind()
                rptPregDetail.Controls(rptPregDetail.Controls.Count - 1).Controls(0).FindControl("txtfooteryear").Focus()
        End Select


    End Sub
    ''' <summary>
    ''' Hides rows flagged as removed. Header and footer items are skipped, so the entry form stays
    ''' visible. A hidden item still stays in the repeater's Items, so its hidden fields are read
    ''' again on the next rebuild.
    ''' </summary>
    Protected Sub rptPregDetail_ItemDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.RepeaterItemEventArgs) Handles rptPregDetail.ItemDataBound
        If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            If CType(e.Item.FindControl("hidRemoved"), HtmlInputHidden).Value = "T" Then
                e.Item.Visible = False
            End If
        End If

    End Sub

#End Region


End Class
