' Builds part of the page's server-side control tree from HTML controls: three table rows, a
' hidden confirmation div and four hidden inputs. Each leaf builder creates one control, stores it
' in the matching page field, sets its ID and attributes, and returns it. Each row builder stores
' its row, then passes the row's Cells collection to a helper that calls the three cell builders
' in order and appends their results. Each cell builder adds a whitespace literal and then its
' checkbox, label markup or text area as parsed children.
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
    Partial Public Class emr_antenatalnotes_aspx
        Inherits Global.EMR_AntenatalNotes

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control81() As HtmlTableCell
            ' The "td" tag name makes the cell render as a data cell. The leading literal keeps
            ' the line break and indentation of the page markup before the text area.
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim textArea As HtmlTextArea
            ' Children are added through IParserAccessor.AddParsedSubObject, the same path the
            ' page parser uses, so they join the cell's Controls in the order they are added.
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            textArea = __BuildControltxtRiskIVD()
            parser.AddParsedSubObject(textArea)
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control78(ByVal __ctrl As HtmlTableCellCollection)
            ' Cells render in the order they are added, so the builder call order fixes the column
            ' order: for example, this row renders its third builder's cell, the one holding the
            ' text area, last.
            Dim firstCell As HtmlTableCell = __BuildControl__control79()
            __ctrl.Add(firstCell)
            Dim secondCell As HtmlTableCell = __BuildControl__control80()
            __ctrl.Add(secondCell)
            Dim thirdCell As HtmlTableCell = __BuildControl__control81()
            __ctrl.Add(thirdCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltrRiskIVD() As HtmlTableRow
            Dim row As HtmlTableRow = New HtmlTableRow()
            ' The field is assigned before the ID is set and the cells are filled, so page code
            ' sees this same row instance once construction finishes.
            trRiskIVD = row
            ' Records this page as the template that contains the row, like the parser does for
            ' controls declared directly in the page.
            row.TemplateControl = Me
            ' The ID must match the field name so code and markup refer to the same row. The
            ' client-side id is derived from it.
            row.ID = "trRiskIVD"
            __BuildControl__control78(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkCircumcision() As HtmlInputCheckBox
            Dim checkBox As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkCircumcision = checkBox
            ' The type attribute is written explicitly so the rendered input carries
            ' type="checkbox" alongside the class below.
            DirectCast(checkBox, IAttributeAccessor).SetAttribute("type", "checkbox")
            checkBox.ID = "chkCircumcision"
            ' clscheckbox is a style hook shared by the checkboxes built in this file.
            DirectCast(checkBox, IAttributeAccessor).SetAttribute("class", "clscheckbox")
            Return checkBox
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control83() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim checkBox As HtmlInputCheckBox
            Dim parser As IParserAccessor = cell
            ' Only whitespace precedes the checkbox, so the cell renders the bare input.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            checkBox = __BuildControlchkCircumcision()
            parser.AddParsedSubObject(checkBox)
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control84() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            ' The label targets the checkbox by its rendered id. Clicking the text toggles the box
            ' only while the checkbox renders with exactly the id "chkCircumcision".
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <label for=""chkCircumcision"">Circumcision</label>"))
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCircumcision() As HtmlTextArea
            Dim textArea As HtmlTextArea = New HtmlTextArea()
            txtCircumcision = textArea
            ' A disabled text area renders with the disabled attribute, and browsers do not post
            ' disabled fields. Its text therefore comes back on postback only after client code
            ' enables it.
            textArea.Disabled = True
            textArea.ID = "txtCircumcision"
            DirectCast(textArea, IAttributeAccessor).SetAttribute("class", "clstextarea")
            DirectCast(textArea, IAttributeAccessor).SetAttribute("style", "width:97%;")
            ' maxlength 70 limits what a browser lets the user type. Nothing in this builder
            ' checks the length again on the server.
            DirectCast(textArea, IAttributeAccessor).SetAttribute("maxlength", "70")
            Return textArea
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control85() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim textArea As HtmlTextArea
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            textArea = __BuildControltxtCircumcision()
            parser.AddParsedSubObject(textArea)
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control82(ByVal __ctrl As HtmlTableCellCollection)
            Dim firstCell As HtmlTableCell = __BuildControl__control83()
            __ctrl.Add(firstCell)
            Dim secondCell As HtmlTableCell = __BuildControl__control84()
            __ctrl.Add(secondCell)
            ' The three cells follow the same pattern as the first row: checkbox, label, text
            ' area.
            Dim thirdCell As HtmlTableCell = __BuildControl__control85()
            __ctrl.Add(thirdCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltrCircumcision() As HtmlTableRow
            Dim row As HtmlTableRow = New HtmlTableRow()
            ' Same row wiring as trRiskIVD: field first, then template, ID and cells.
            trCircumcision = row
            row.TemplateControl = Me
            row.ID = "trCircumcision"
            __BuildControl__control82(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkOthers() As HtmlInputCheckBox
            Dim checkBox As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkOthers = checkBox
            DirectCast(checkBox, IAttributeAccessor).SetAttribute("type", "checkbox")
            checkBox.ID = "chkOthers"
            DirectCast(checkBox, IAttributeAccessor).SetAttribute("class", "clscheckbox")
            Return checkBox
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control87() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim checkBox As HtmlInputCheckBox
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            checkBox = __BuildControlchkOthers()
            parser.AddParsedSubObject(checkBox)
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control88() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            ' The for value must stay equal to chkOthers' ID, or the label stops toggling the
            ' checkbox.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <label for=""chkOthers"">Others</label>"))
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDiscussionOthers() As HtmlTextArea
            Dim textArea As HtmlTextArea = New HtmlTextArea()
            ' The field name differs from the checkbox and row names (chkOthers, trOthers). Code
            ' looking for this row's text goes through txtDiscussionOthers.
            txtDiscussionOthers = textArea
            ' Starts disabled like txtCircumcision, so its text is not posted until enabled on the
            ' client.
            textArea.Disabled = True
            textArea.ID = "txtDiscussionOthers"
            DirectCast(textArea, IAttributeAccessor).SetAttribute("class", "clstextarea")
            DirectCast(textArea, IAttributeAccessor).SetAttribute("style", "width:97%;")
            DirectCast(textArea, IAttributeAccessor).SetAttribute("maxlength", "70")
            Return textArea
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control89() As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            Dim textArea As HtmlTextArea
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            textArea = __BuildControltxtDiscussionOthers()
            parser.AddParsedSubObject(textArea)
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control86(ByVal __ctrl As HtmlTableCellCollection)
            Dim firstCell As HtmlTableCell = __BuildControl__control87()
            __ctrl.Add(firstCell)
            Dim secondCell As HtmlTableCell = __BuildControl__control88()
            __ctrl.Add(secondCell)
            Dim thirdCell As HtmlTableCell = __BuildControl__control89()
            __ctrl.Add(thirdCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltrOthers() As HtmlTableRow
            Dim row As HtmlTableRow = New HtmlTableRow()
            trOthers = row
            row.TemplateControl = Me
            row.ID = "trOthers"
            ' Filling Cells through the helper appends all three cells before the row is returned
            ' to its caller.
            __BuildControl__control86(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivconfirmation() As HtmlGenericControl
            Dim div As HtmlGenericControl = New HtmlGenericControl("div")
            ' The div is a server control with a field, so page code can reach it even though it
            ' starts hidden.
            divconfirmation = div
            div.TemplateControl = Me
            div.ID = "divconfirmation"
            DirectCast(div, IAttributeAccessor).SetAttribute("title", "Confirmation")
            ' display:none keeps the div invisible on first render. The title attribute supplies
            ' "Confirmation" as its tooltip text.
            DirectCast(div, IAttributeAccessor).SetAttribute("style", "width: 20%; text-align: center; padding-top: 3%; padding-bottom: 2%; font-size: 12px; font-weight: bold; display: none;")
            Dim parser As IParserAccessor = div
            ' The div holds only a whitespace literal here, so any message text must be added
            ' elsewhere.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return div
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidSaveflag() As HtmlInputHidden
            Dim hidden As HtmlInputHidden = New HtmlInputHidden()
            hidSaveflag = hidden
            hidden.TemplateControl = Me
            ' Sets type="hidden" on the rendered input, matching the HtmlInputHidden control type.
            DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidSaveflag"
            ' hidSaveflag is the only hidden field here given an initial value ("F"). The other
            ' three render with an empty value until code sets one.
            hidden.Value = "F"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidOPNKey() As HtmlInputHidden
            Dim hidden As HtmlInputHidden = New HtmlInputHidden()
            ' A hidden input's value is posted back with the form, so a value set here or by
            ' client script reaches the server on the next request.
            hidOPNKey = hidden
            hidden.TemplateControl = Me
            DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidOPNKey"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidStartOpnKey() As HtmlInputHidden
            Dim hidden As HtmlInputHidden = New HtmlInputHidden()
            hidStartOpnKey = hidden
            hidden.TemplateControl = Me
            DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidStartOpnKey"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnMode() As HtmlInputHidden
            Dim hidden As HtmlInputHidden = New HtmlInputHidden()
            ' hdnMode has no initial value, so it renders empty until code sets one.
            hdnMode = hidden
            hidden.TemplateControl = Me
            DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnMode"
            Return hidden
        End Function
    End Class
End Namespace
