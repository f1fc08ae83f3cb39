Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class emr_antenatalnotes_aspx
    Inherits Global.EMR_AntenatalNotes

    ''' <summary>
    ''' Creates the hidSaved hidden input for one repeater row. The item template builder calls it
    ''' once per row, so each row owns a separate instance with the same ID. The RepeaterItem naming
    ''' container keeps these instances apart in the client markup. The input's value comes only
    ''' from the DataBinding handler wired below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control27() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        ' Setting TemplateControl to the page lets the control resolve paths and page-level
        ' services against this page, even though it lives inside a template.
        __ctrl.TemplateControl = Me
        ' Writing the type through IAttributeAccessor puts type="hidden" among the rendered
        ' attributes exactly as the markup declared it.
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidSaved"
        ' The handler runs only when the repeater is data-bound. On a postback the repeater
        ' rebuilds its rows from view state by calling the builders again without data, so this
        ' handler does not fire and the input keeps its posted value instead.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control27
        Return __ctrl
    End Function

    ''' <summary>
    ''' Copies the row's Saved column into the hidden input. The sender is the input itself, and its
    ''' BindingContainer is the RepeaterItem being bound, whose DataItem is the current source row.
    ''' The cast throws InvalidCastException if the control is ever used outside a repeater item.
    ''' </summary>
    Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        ' DataItem is typed Object, so the ("Saved") lookup is a late-bound default-indexer call
        ' and fails at run time if the column is absent. Convert.ToString turns both Nothing and
        ' DBNull into an empty string, so a null Saved renders as value="".
        target.Value = System.Convert.ToString(Container.DataItem("Saved"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidremoved the same way as hidSaved; it differs only in its ID and in binding the
    ''' Removed column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control28() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidremoved"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control28
        Return __ctrl
    End Function

    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        ' A null or DBNull Removed renders as an empty value. Any other value is converted with
        ' the current culture, so a Boolean True is written as "True".
        target.Value = System.Convert.ToString(Container.DataItem("Removed"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidOPNKey, which carries the row's OPN_KEY on the client. The same key is also packed
    ''' into both button command arguments below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control29() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidOPNKey"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control29
        Return __ctrl
    End Function

    Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("OPN_KEY"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the literal that writes a row's nine visible value cells. The constructor sizes it
    ''' for ten static strings and nine data-bound strings. On render it emits static 0, bound 0,
    ''' static 1, bound 1 and so on, ending with static 9, so each bound value lands between a
    ''' &lt;td&gt; and its &lt;/td&gt;.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control30() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(10, 9)
        __ctrl.TemplateControl = Me
        ' Static string 0 begins with </td>, closing the cell that holds the hidden inputs, so it
        ' relies on that cell already being open when this literal renders.
        __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>")
        __ctrl.SetStaticString(1, "</td>" & vbCrLf & "                                    <td>")
        __ctrl.SetStaticString(2, "</td>" & vbCrLf & "                                    <td>")
        __ctrl.SetStaticString(3, "</td>" & vbCrLf & "                                    <td>")
        __ctrl.SetStaticString(4, "</td>" & vbCrLf & "                                    <td>")
        __ctrl.SetStaticString(5, "</td>" & vbCrLf & "                                    <td>")
        __ctrl.SetStaticString(6, "</td>" & vbCrLf & "                                    <td>")
        __ctrl.SetStaticString(7, "</td>" & vbCrLf & "                                    <td>")
        __ctrl.SetStaticString(8, "</td>" & vbCrLf & "                                    <td>")
        ' The last static string closes the comments cell and opens the cell that the edit button
        ' is added into next.
        __ctrl.SetStaticString(9, "</td>" & vbCrLf & vbCrLf & "                                    <td >" & vbCrLf & "                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control30
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the nine bound slots in cell order: year, gender, gestational age, birth weight,
    ''' delivery type, birthplace, duration, current status, comments. For example, with PP_YEAR
    ''' 2019 and PP_GENDER "F", the output ignoring whitespace starts
    ''' "&lt;/td&gt;&lt;td&gt;2019&lt;/td&gt;&lt;td&gt;F&lt;/td&gt;&lt;td&gt;".
    ''' </summary>
    Public Sub __DataBind__control30(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        ' Each value is HTML-encoded after conversion, so a comment containing < or & shows as
        ' text rather than being parsed as markup. Each slot index must match its column, because
        ' a wrong index puts that value into another cell.
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PP_YEAR"), System.Globalization.CultureInfo.CurrentCulture)))
        target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PP_GENDER"), System.Globalization.CultureInfo.CurrentCulture)))
        target.SetDataBoundString(2, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PP_GESTAGE"), System.Globalization.CultureInfo.CurrentCulture)))
        target.SetDataBoundString(3, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PP_BIRTHWT"), System.Globalization.CultureInfo.CurrentCulture)))
        target.SetDataBoundString(4, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PP_DELTYPE"), System.Globalization.CultureInfo.CurrentCulture)))
        target.SetDataBoundString(5, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PP_BIRTHPLACE"), System.Globalization.CultureInfo.CurrentCulture)))
        target.SetDataBoundString(6, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PP_DURATION"), System.Globalization.CultureInfo.CurrentCulture)))
        target.SetDataBoundString(7, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PPC_CURRSTATUS"), System.Globalization.CultureInfo.CurrentCulture)))
        ' PPC_CURRSTATUS is the only column here with the PPC prefix. Like the others, it must
        ' exist in the bound source or the lookup fails.
        target.SetDataBoundString(8, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PP_COMMENTS"), System.Globalization.CultureInfo.CurrentCulture)))
    End Sub

    ''' <summary>
    ''' Builds the per-row edit button. Clicking it posts back and bubbles a command named EditRow,
    ''' with the row's key pair as its argument, to the repeater's ItemCommand event.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control31() As ImageButton
        Dim __ctrl As ImageButton = New ImageButton()
        __ctrl.TemplateControl = Me
        ' The stylesheet skin is applied before the explicit properties below, so these
        ' assignments override whatever the skin sets.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "imgEdit"
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px;margin-top:1px")
        __ctrl.CssClass = "NewButton"
        ' The path is relative rather than app-rooted with ~, so the browser resolves it against
        ' the page's URL.
        __ctrl.ImageUrl = "../Img/Edit.png"
        __ctrl.ToolTip = "Edit Row"
        __ctrl.CommandName = "EditRow"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control31
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the command argument as "PP_SLNO,OPN_KEY"; for example, a row with PP_SLNO 3 and
    ''' OPN_KEY 1045 gives "3,1045". Because .ToString() is called directly on each value, a Nothing
    ''' value throws NullReferenceException, while DBNull yields an empty part such as ",1045".
    ''' </summary>
    Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As ImageButton = CType(sender, ImageButton)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.CommandArgument = System.Convert.ToString(Container.DataItem("PP_SLNO").ToString() & "," & Container.DataItem("OPN_KEY").ToString(), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the delete button. It mirrors the edit button except for its ID, style, image,
    ''' tooltip and the DeleteRow command name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control32() As ImageButton
        Dim __ctrl As ImageButton = New ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "imgDelete"
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 0px;margin-top:0px")
        __ctrl.CssClass = "NewButton"
        __ctrl.ImageUrl = "../Img/boxclose.png"
        __ctrl.ToolTip = "Delete Row"
        __ctrl.CommandName = "DeleteRow"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control32
        Return __ctrl
    End Function

    ''' <summary>
    ''' Uses the same "PP_SLNO,OPN_KEY" argument as the edit button, so an ItemCommand handler tells
    ''' the two apart only by CommandName.
    ''' </summary>
    Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As ImageButton = CType(sender, ImageButton)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.CommandArgument = System.Convert.ToString(Container.DataItem("PP_SLNO").ToString() & "," & Container.DataItem("OPN_KEY").ToString(), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Fills one repeater item and is invoked once per data row. Children are added in render
    ''' order: the literal from __BuildControl__control16; the thirteen hidden inputs from control17
    ''' through control29, separated by whitespace literals; the data literal that closes their cell
    ''' and writes the nine value cells; the edit button; a literal moving to the next cell; the
    ''' delete button; and a literal closing that cell and the row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control15(ByVal __ctrl As System.Web.UI.Control)
        Dim literal1 As DataBoundLiteralControl = Me.__BuildControl__control16()
        ' AddParsedSubObject appends to the item's Controls collection, so reordering these calls
        ' reorders the rendered markup and therefore the table cells.
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(literal1)
        Dim hidden17 As HtmlInputHidden = Me.__BuildControl__control17()
        parser.AddParsedSubObject(hidden17)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidden18 As HtmlInputHidden = Me.__BuildControl__control18()
        parser.AddParsedSubObject(hidden18)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidden19 As HtmlInputHidden = Me.__BuildControl__control19()
        parser.AddParsedSubObject(hidden19)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidden20 As HtmlInputHidden = Me.__BuildControl__control20()
        parser.AddParsedSubObject(hidden20)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidden21 As HtmlInputHidden = Me.__BuildControl__control21()
        parser.AddParsedSubObject(hidden21)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidden22 As HtmlInputHidden = Me.__BuildControl__control22()
        parser.AddParsedSubObject(hidden22)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidden23 As HtmlInputHidden = Me.__BuildControl__control23()
        parser.AddParsedSubObject(hidden23)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidden24 As HtmlInputHidden = Me.__BuildControl__control24()
        parser.AddParsedSubObject(hidden24)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidden25 As HtmlInputHidden = Me.__BuildControl__control25()
        parser.AddParsedSubObject(hidden25)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidden26 As HtmlInputHidden = Me.__BuildControl__control26()
        parser.AddParsedSubObject(hidden26)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        ' Local names match the control IDs. Calling FindControl("hidSaved") on an item returns
        ' that item's own instance, not another row's.
        Dim hidSaved As HtmlInputHidden = Me.__BuildControl__control27()
        parser.AddParsedSubObject(hidSaved)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidremoved As HtmlInputHidden = Me.__BuildControl__control28()
        parser.AddParsedSubObject(hidremoved)
        ' This whitespace literal is wider than the others; the difference only changes the
        ' indentation of the emitted HTML.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                           "))
        Dim hidOPNKey As HtmlInputHidden = Me.__BuildControl__control29()
        parser.AddParsedSubObject(hidOPNKey)
        Dim literal30 As DataBoundLiteralControl = Me.__BuildControl__control30()
        parser.AddParsedSubObject(literal30)
        Dim imgEdit As ImageButton = Me.__BuildControl__control31()
        parser.AddParsedSubObject(imgEdit)
        ' Closes the edit-button cell and opens a new cell for the delete button, keeping each
        ' button in its own column.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td >" & vbCrLf & "                                        "))
        Dim imgDelete As ImageButton = Me.__BuildControl__control32()
        parser.AddParsedSubObject(imgDelete)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
    End Sub

    ''' <summary>
    ''' Builds hidfooterItemSlno for the footer row. Footer controls have no DataBinding handler
    ''' because the footer has no data item. This input therefore starts empty and holds only what
    ''' is assigned to it later or posted back.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control34() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidfooterItemSlno"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds hidFooterOPNKey, the footer counterpart of hidOPNKey; like the other footer hidden
    ''' input, it starts empty.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control35() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidFooterOPNKey"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the footer's year entry box. MaxLength 4 and the YYYY placeholder act in the browser
    ''' only; the server does not enforce them, so a posted value can still be longer or
    ''' non-numeric.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control36() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtfooteryear"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%;box-sizing:border-box")
        ' Among the nine footer text inputs, only this one carries the Mandatory class; all nine
        ' carry clsclear.
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory clsclear")
        __ctrl.MaxLength = 4
        ' Returning the result of the client function numOnly lets that function cancel a
        ' keystroke by returning false.
        CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "YYYY")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the gender box. MaxLength 1 limits the browser to a single character, matching the
    ''' one-letter codes shown in the placeholder.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control37() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtfootergender"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%;;box-sizing:border-box")
        __ctrl.MaxLength = 1
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "clsclear")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "M/F/T/O")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the gestational-age box, capped at seven characters in the browser. It has no
    ''' keypress filter, so any characters can be typed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control38() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtfootergestage"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%;;box-sizing:border-box")
        __ctrl.MaxLength = 7
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", " clsclear")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the birth-weight box. Five characters fits a value such as 3.250, and numDotOnly is
    ''' called on each keypress in the same way numOnly is called for the year.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control39() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtfooterbirthweight"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%;box-sizing:border-box")
        __ctrl.MaxLength = 5
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "clsclear")
        CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        CType(__ctrl, IAttributeAccessor).SetAttribute("title", "birthweight")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the delivery-type box with a 200-character browser limit; the birthplace and duration
    ''' boxes below use the same limit.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control40() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtfooterdeliverytype"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%;box-sizing:border-box")
        __ctrl.MaxLength = 200
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", " clsclear")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control41() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtfooterbirthplace"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%;box-sizing:border-box")
        __ctrl.MaxLength = 200
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "clsclear")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control42() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtfooterduration"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%;box-sizing:border-box")
        __ctrl.MaxLength = 200
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "clsclear")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the current-status box, limited to ten characters. Assigning the ID after MaxLength
    ''' makes no difference, because these properties are independent.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control43() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%;box-sizing:border-box")
        __ctrl.MaxLength = 10
        __ctrl.ID = "txtFooterCurStatus"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "clsclear")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the comments box with a 100-character browser limit.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control44() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%;box-sizing:border-box")
        __ctrl.MaxLength = 100
        __ctrl.ID = "txtfooterComments"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "clsclear")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the footer add button. It has no binding handler, so its CommandArgument stays empty.
    ''' An AddRow command therefore reaches ItemCommand with only its name and carries none of the
    ''' values typed into the footer.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control45() As ImageButton
        Dim __ctrl As ImageButton = New ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ImageUrl = "../Img/OK.png"
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 3px;margin-top:1px")
        __ctrl.CommandName = "AddRow"
        __ctrl.CssClass = "NewButton"
        __ctrl.ID = "imgAdd"
        __ctrl.ToolTip = "Add Item"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the footer template, which is instantiated once per binding. It writes a row whose
    ''' first cell holds two empty hidden inputs. Next come nine text-input cells, in the same order
    ''' as the item row's value cells, and then a cell for the add button.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control33(ByVal __ctrl As System.Web.UI.Control)
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <tr>" & vbCrLf & "                                    <td>"))
        Dim hidfooterItemSlno As HtmlInputHidden = Me.__BuildControl__control34()
        parser.AddParsedSubObject(hidfooterItemSlno)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim hidFooterOPNKey As HtmlInputHidden = Me.__BuildControl__control35()
        parser.AddParsedSubObject(hidFooterOPNKey)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
        Dim txtfooteryear As HtmlInputText = Me.__BuildControl__control36()
        parser.AddParsedSubObject(txtfooteryear)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
        Dim txtfootergender As HtmlInputText = Me.__BuildControl__control37()
        parser.AddParsedSubObject(txtfootergender)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
        Dim txtfootergestage As HtmlInputText = Me.__BuildControl__control38()
        parser.AddParsedSubObject(txtfootergestage)
        ' The birth-weight cell is fixed at 10% of the table width. Further on, the comments cell
        ' is set to 20% and the button cell to 20px.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width:10%"">" & vbCrLf & "                                        "))
        Dim txtfooterbirthweight As HtmlInputText = Me.__BuildControl__control39()
        parser.AddParsedSubObject(txtfooterbirthweight)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>  " & vbCrLf & "                                        "))
        Dim txtfooterdeliverytype As HtmlInputText = Me.__BuildControl__control40()
        parser.AddParsedSubObject(txtfooterdeliverytype)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
        Dim txtfooterbirthplace As HtmlInputText = Me.__BuildControl__control41()
        parser.AddParsedSubObject(txtfooterbirthplace)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
        Dim txtfooterduration As HtmlInputText = Me.__BuildControl__control42()
        parser.AddParsedSubObject(txtfooterduration)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
        Dim txtFooterCurStatus As HtmlInputText = Me.__BuildControl__control43()
        parser.AddParsedSubObject(txtFooterCurStatus)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width:20%"">" & vbCrLf & "                                        "))
        Dim txtfooterComments As HtmlInputText = Me.__BuildControl__control44()
        parser.AddParsedSubObject(txtfooterComments)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width:20px"">" & vbCrLf & vbCrLf & "                                        "))
        Dim imgAdd As ImageButton = Me.__BuildControl__control45()
        parser.AddParsedSubObject(imgAdd)
        ' The closing markup after the add button is taken from the page's embedded string
        ' resource rather than written inline. The arguments select which slice of that resource
        ' is emitted.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13175, 505, True))
    End Sub

    ''' <summary>
    ''' Creates the rptPregDetail repeater and stores it in the page field before the templates are
    ''' attached, so page code can reach it through that field. Each template is wrapped in a
    ''' CompiledTemplateBuilder that calls its build method whenever the template is instantiated.
    ''' The item builder runs once per data row; the header and footer builders run once each.
    ''' Because no AlternatingItemTemplate is set, alternating rows also use the item template.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrptPregDetail() As Repeater
        Dim __ctrl As Repeater = New Repeater()
        Me.rptPregDetail = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control14))
        __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control15))
        __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control33))
        __ctrl.ID = "rptPregDetail"
        Return __ctrl
    End Function
End Class
End Namespace
