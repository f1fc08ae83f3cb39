Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class emr_antenatalnotes_aspx
    Inherits Global.EMR_AntenatalNotes

    ''' <summary>
    ''' The DebuggerNonUserCode attribute, here and on every builder below, makes the debugger step
    ''' over these methods. This cell spans four columns and holds two children in order: a
    ''' whitespace literal, then the control that __BuildControltxtMaturity returns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control63() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.ColSpan = 4
        Dim input As HtmlInputText
        ' Children go in through IParserAccessor.AddParsedSubObject, the same path the page parser
        ' uses for markup, so they land in the cell's Controls in the order they are added.
        Dim parser As IParserAccessor = cell
        ' The literal holds only the markup's newline and indentation; it renders as whitespace
        ' ahead of the input.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        input = __BuildControltxtMaturity()
        parser.AddParsedSubObject(input)
        Return cell
    End Function

    ''' <summary>
    ''' Fills the maturity row left to right: the cell from __BuildControl__control62 first, then
    ''' the four-column cell from __BuildControl__control63. Swapping the two Add calls swaps the
    ''' columns on screen.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control61(ByVal cells As HtmlTableCellCollection)
        Dim firstCell As HtmlTableCell = __BuildControl__control62()
        cells.Add(firstCell)
        Dim secondCell As HtmlTableCell = __BuildControl__control63()
        cells.Add(secondCell)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltrMaturity() As HtmlTableRow
        Dim row As New HtmlTableRow()
        ' The row is stored in the trMaturity field before its cells exist, so page code reaches
        ' this same instance, and everything later added to it, through that field.
        trMaturity = row
        row.TemplateControl = Me
        ' The rendered id and any lookup of the row by name derive from this ID, so it must stay
        ' "trMaturity".
        row.ID = "trMaturity"
        ' Cells are added only after the ID is set; the finished row is returned for its caller to
        ' place.
        __BuildControl__control61(row.Cells)
        Return row
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtBPD() As HtmlInputText
        Dim input As New HtmlInputText()
        ' Each input builder assigns the page field first and then configures that same instance,
        ' so page code reading txtBPD.Value reads this control's posted text.
        txtBPD = input
        input.TemplateControl = Me
        ' IAttributeAccessor.SetAttribute writes straight into the control's attribute collection,
        ' which renders as written. The value "text" matches what an HtmlInputText already is.
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtBPD"
        ' The percentage width is relative to the containing cell, so the input narrows and widens
        ' with the table.
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        ' MaxLength renders as the maxlength attribute, so the browser stops typing at 15
        ' characters. Every MaxLength in this file is 15 except Doppler, ratio and ectopic, which
        ' take 10.
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtFL() As HtmlInputText
        Dim input As New HtmlInputText()
        ' Built exactly like txtBPD; only the field and the ID differ.
        txtFL = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtFL"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAC() As HtmlInputText
        Dim input As New HtmlInputText()
        ' Same pattern as txtBPD: field first, then TemplateControl, type, ID, width and the
        ' 15-character limit.
        txtAC = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtAC"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtEFW() As HtmlInputText
        Dim input As New HtmlInputText()
        ' Like the other 15-character inputs, txtEFW differs from txtBPD only in its field and ID.
        txtEFW = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtEFW"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    ''' <summary>
    ''' A label-only cell. Its one child is a literal that carries the raw &lt;label&gt; markup, so
    ''' code has no server control to reach here.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control65() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <label>Doppler</label>" & vbCrLf & "                                    "))
        Return cell
    End Function

    ''' <summary>
    ''' Built like txtBPD, but capped at 10 characters.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDoppler() As HtmlInputText
        Dim input As New HtmlInputText()
        txtDoppler = input
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtDoppler"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 10
        Return input
    End Function

    ''' <summary>
    ''' The Doppler row's input cell: a whitespace literal, then txtDoppler, in that order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control66() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim input As HtmlInputText
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        input = __BuildControltxtDoppler()
        parser.AddParsedSubObject(input)
        Return cell
    End Function

    ''' <summary>
    ''' The label cell is added first and the input cell second, which puts the label to the left of
    ''' the input.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control64(ByVal cells As HtmlTableCellCollection)
        Dim firstCell As HtmlTableCell = __BuildControl__control65()
        cells.Add(firstCell)
        Dim secondCell As HtmlTableCell = __BuildControl__control66()
        cells.Add(secondCell)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltrDoppler() As HtmlTableRow
        Dim row As New HtmlTableRow()
        ' Like trMaturity, trDoppler is kept in a field so the row as a whole can be reached from
        ' page code.
        trDoppler = row
        row.TemplateControl = Me
        row.ID = "trDoppler"
        __BuildControl__control64(row.Cells)
        Return row
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtCRL() As HtmlInputText
        Dim input As New HtmlInputText()
        ' CRL, PL, GS and YS below all follow the txtBPD pattern with a 15-character limit.
        txtCRL = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtCRL"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPL() As HtmlInputText
        Dim input As New HtmlInputText()
        txtPL = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtPL"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtGS() As HtmlInputText
        Dim input As New HtmlInputText()
        txtGS = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtGS"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtYS() As HtmlInputText
        Dim input As New HtmlInputText()
        txtYS = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtYS"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control68() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        ' The caption text, apostrophe included, is fixed markup inside a literal; it is not a
        ' control.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <label>Ratio's</label>" & vbCrLf & "                                    "))
        Return cell
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtRatio() As HtmlInputText
        Dim input As New HtmlInputText()
        ' Like txtDoppler, this input is capped at 10 characters.
        txtRatio = input
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtRatio"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 10
        Return input
    End Function

    ''' <summary>
    ''' The ratio row's input cell holds a whitespace literal followed by txtRatio.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control69() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim input As HtmlInputText
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        input = __BuildControltxtRatio()
        parser.AddParsedSubObject(input)
        Return cell
    End Function

    ''' <summary>
    ''' Label cell first, input cell second, the same order as the Doppler row.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control67(ByVal cells As HtmlTableCellCollection)
        Dim firstCell As HtmlTableCell = __BuildControl__control68()
        cells.Add(firstCell)
        Dim secondCell As HtmlTableCell = __BuildControl__control69()
        cells.Add(secondCell)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltrRatios() As HtmlTableRow
        Dim row As New HtmlTableRow()
        ' The row's ID is the plural "trRatios", while its input is "txtRatio". Code must use each
        ' name exactly as written.
        trRatios = row
        row.TemplateControl = Me
        row.ID = "trRatios"
        __BuildControl__control67(row.Cells)
        Return row
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtNT() As HtmlInputText
        Dim input As New HtmlInputText()
        ' NT, HC, AFI and FH below are built like txtBPD, each capped at 15 characters.
        txtNT = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtNT"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtHC() As HtmlInputText
        Dim input As New HtmlInputText()
        txtHC = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtHC"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAFI() As HtmlInputText
        Dim input As New HtmlInputText()
        txtAFI = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtAFI"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtFH() As HtmlInputText
        Dim input As New HtmlInputText()
        txtFH = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtFH"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 15
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control71() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        ' The Ectopic caption is plain label markup in a literal, like the Doppler and ratio
        ' captions.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <label>Ectopic</label>" & vbCrLf & "                                    "))
        Return cell
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtEctopicUS() As HtmlInputText
        Dim input As New HtmlInputText()
        ' Like the Doppler and ratio inputs, this input takes at most 10 characters.
        txtEctopicUS = input
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtEctopicUS"
        CType(input, IAttributeAccessor).SetAttribute("style", "width:95%;")
        input.MaxLength = 10
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control72() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim input As HtmlInputText
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        input = __BuildControltxtEctopicUS()
        parser.AddParsedSubObject(input)
        Return cell
    End Function

    ''' <summary>
    ''' Fills the ectopic row: label cell, then the cell holding txtEctopicUS.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control70(ByVal cells As HtmlTableCellCollection)
        Dim firstCell As HtmlTableCell = __BuildControl__control71()
        cells.Add(firstCell)
        Dim secondCell As HtmlTableCell = __BuildControl__control72()
        cells.Add(secondCell)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltrEctopic() As HtmlTableRow
        Dim row As New HtmlTableRow()
        ' The ectopic row is kept in trEctopic, like the other three rows built in this file.
        trEctopic = row
        row.TemplateControl = Me
        row.ID = "trEctopic"
        __BuildControl__control70(row.Cells)
        Return row
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPlacenta() As HtmlTextArea
        Dim area As New HtmlTextArea()
        ' HtmlTextArea has no MaxLength property, so its limit is set below as a raw maxlength
        ' attribute, which the browser enforces.
        txtPlacenta = area
        area.TemplateControl = Me
        area.ID = "txtPlacenta"
        CType(area, IAttributeAccessor).SetAttribute("style", "width: 97%;height: 96px;")
        ' The placeholder shows only while the area is empty; it is never the area's value and is
        ' not posted.
        CType(area, IAttributeAccessor).SetAttribute("placeholder", "Placenta")
        CType(area, IAttributeAccessor).SetAttribute("maxlength", "500")
        Return area
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtGenderDescs() As HtmlTextArea
        Dim area As New HtmlTextArea()
        txtGenderDescs = area
        area.TemplateControl = Me
        area.ID = "txtGenderDescs"
        CType(area, IAttributeAccessor).SetAttribute("style", "width: 97%;height: 96px;")
        ' Gender description, like placenta, allows 500 characters.
        CType(area, IAttributeAccessor).SetAttribute("placeholder", "Gender Description")
        CType(area, IAttributeAccessor).SetAttribute("maxlength", "500")
        Return area
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtUSComments() As HtmlTextArea
        Dim area As New HtmlTextArea()
        txtUSComments = area
        area.TemplateControl = Me
        area.ID = "txtUSComments"
        CType(area, IAttributeAccessor).SetAttribute("style", "width: 97%;height: 96px;")
        CType(area, IAttributeAccessor).SetAttribute("placeholder", "Comments")
        ' At 4000 characters, comments have the largest limit in this file. The notes and
        ' counselling areas below take 2000, placenta and gender 500, and the remark areas 70.
        CType(area, IAttributeAccessor).SetAttribute("maxlength", "4000")
        Return area
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control74() As ListItem
        ' Each ListItem pairs a one-letter Value with its caption. After a post, SelectedValue
        ' returns the letter, not the Text.
        Dim item As New ListItem()
        item.Value = "S"
        item.Text = "Expect SVD"
        Return item
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control75() As ListItem
        Dim item As New ListItem()
        item.Value = "T"
        item.Text = "Trial of labour"
        Return item
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control76() As ListItem
        Dim item As New ListItem()
        item.Value = "E"
        item.Text = "Elective- CS"
        Return item
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control77() As ListItem
        Dim item As New ListItem()
        item.Value = "R"
        item.Text = "Repeat -CS"
        Return item
    End Function

    ''' <summary>
    ''' Items are added in the order S, T, E, R. That order is the order on screen and the order of
    ''' SelectedIndex, 0 to 3.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control73(ByVal items As ListItemCollection)
        Dim svdItem As ListItem = __BuildControl__control74()
        items.Add(svdItem)
        Dim trialItem As ListItem = __BuildControl__control75()
        items.Add(trialItem)
        Dim electiveItem As ListItem = __BuildControl__control76()
        items.Add(electiveItem)
        Dim repeatItem As ListItem = __BuildControl__control77()
        items.Add(repeatItem)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlrbtnlassessment() As RadioButtonList
        Dim list As New RadioButtonList()
        ' As with the other builders, the field is set first so page code reads this list's
        ' selection through rbtnlassessment.
        rbtnlassessment = list
        list.TemplateControl = Me
        ' ApplyStyleSheetSkin applies the page's style-sheet theme skin, if there is one, before
        ' the properties below are set, so those properties override the skin.
        list.ApplyStyleSheetSkin(Me)
        list.ID = "rbtnlassessment"
        ' Horizontal lays the four options out side by side instead of one per line.
        list.RepeatDirection = RepeatDirection.Horizontal
        __BuildControl__control73(list.Items)
        Return list
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtpelvic() As HtmlInputText
        Dim input As New HtmlInputText()
        txtpelvic = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtpelvic"
        ' The readonly attribute is written with an empty value; its presence alone makes the
        ' field read-only in the browser, which still posts its value. No width or maxlength is
        ' set for it.
        CType(input, IAttributeAccessor).SetAttribute("readonly", "")
        Return input
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAntenatalNotes() As HtmlTextArea
        Dim area As New HtmlTextArea()
        txtAntenatalNotes = area
        area.TemplateControl = Me
        area.ID = "txtAntenatalNotes"
        CType(area, IAttributeAccessor).SetAttribute("style", "width: 97%;height: 96px;")
        CType(area, IAttributeAccessor).SetAttribute("placeholder", "Antenatal Notes")
        ' Antenatal notes and genetic counselling below each allow 2000 characters.
        CType(area, IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return area
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtGenCounselling() As HtmlTextArea
        Dim area As New HtmlTextArea()
        txtGenCounselling = area
        area.TemplateControl = Me
        area.ID = "txtGenCounselling"
        CType(area, IAttributeAccessor).SetAttribute("style", "width: 97%;height: 96px;")
        CType(area, IAttributeAccessor).SetAttribute("placeholder", "Genetic Counselling")
        CType(area, IAttributeAccessor).SetAttribute("maxlength", "2000")
        Return area
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkSmoking() As HtmlInputCheckBox
        Dim check As New HtmlInputCheckBox()
        ' Each topic pairs a check box with a remark area. All check boxes share the class
        ' clscheckbox and all areas clstextarea, so each group can be selected by class.
        chkSmoking = check
        check.TemplateControl = Me
        CType(check, IAttributeAccessor).SetAttribute("type", "checkbox")
        check.ID = "chkSmoking"
        CType(check, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return check
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtSmoking() As HtmlTextArea
        Dim area As New HtmlTextArea()
        txtSmoking = area
        area.TemplateControl = Me
        ' The remark area starts disabled. A browser leaves disabled fields out of the post, so
        ' this text reaches the server only if the area is enabled in the browser before
        ' submitting.
        area.Disabled = True
        area.ID = "txtSmoking"
        CType(area, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(area, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ' Remarks are capped at 70 characters, the smallest limit in this file.
        CType(area, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return area
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkAlcohol() As HtmlInputCheckBox
        Dim check As New HtmlInputCheckBox()
        ' Same shape as chkSmoking: field, TemplateControl, type, ID and the clscheckbox class.
        chkAlcohol = check
        check.TemplateControl = Me
        CType(check, IAttributeAccessor).SetAttribute("type", "checkbox")
        check.ID = "chkAlcohol"
        CType(check, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return check
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAlcohol() As HtmlTextArea
        Dim area As New HtmlTextArea()
        txtAlcohol = area
        area.TemplateControl = Me
        ' Like txtSmoking, this area starts disabled and holds at most 70 characters.
        area.Disabled = True
        area.ID = "txtAlcohol"
        CType(area, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(area, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(area, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return area
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkDruguse() As HtmlInputCheckBox
        Dim check As New HtmlInputCheckBox()
        chkDruguse = check
        check.TemplateControl = Me
        CType(check, IAttributeAccessor).SetAttribute("type", "checkbox")
        check.ID = "chkDruguse"
        CType(check, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return check
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDruguse() As HtmlTextArea
        Dim area As New HtmlTextArea()
        txtDruguse = area
        area.TemplateControl = Me
        ' Disabled from the start, like the smoking and alcohol remarks.
        area.Disabled = True
        area.ID = "txtDruguse"
        CType(area, IAttributeAccessor).SetAttribute("class", "clstextarea")
        CType(area, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(area, IAttributeAccessor).SetAttribute("maxlength", "70")
        Return area
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkworkplan() As HtmlInputCheckBox
        Dim check As New HtmlInputCheckBox()
        ' Built like the other three topic check boxes.
        chkworkplan = check
        check.TemplateControl = Me
        CType(check, IAttributeAccessor).SetAttribute("type", "checkbox")
        check.ID = "chkworkplan"
        CType(check, IAttributeAccessor).SetAttribute("class", "clscheckbox")
        Return check
    End Function

End Class
End Namespace
