Option Explicit On

Imports System.Globalization
Imports System.Runtime.CompilerServices
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <CompilerGlobalScope()>
    Partial Public Class emr_antenatalnotes_aspx
        Inherits Global.EMR_AntenatalNotes
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Builds the control tree for the antenatal notes page on top of the EMR_AntenatalNotes
        ''' base class. Each builder method creates one control, sets its ID and attributes, stores
        ''' it in the matching page field where there is one, and returns it so that a parent can
        ''' attach it through AddParsedSubObject. The head builder calls the meta, title and link
        ''' builders in render order and then appends static markup read from a shared string
        ''' resource. The input builders set up the course status, gravida, para and
        ''' pregnancy-outcome fields. Each hidden-field builder registers a DataBinding handler that
        ''' fills the field from one column of the current repeater row.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Page-wide string resource, read once by the constructor; the resource-based literal
        ''' controls below take their markup from it by offset and length.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Wrapped list of the page's markup and code file paths, built on first construction and
        ''' shared by every later instance.
        ''' </summary>
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            ' Fixes the app-relative path of the page; it matches the first entry in the
            ' dependency list below, and the relative stylesheet hrefs resolve from its folder.
            Me.AppRelativeVirtualPath = "~/EMR/AntenatalNotes.aspx"
            ' Shared setup runs only while the flag is False, and the flag is set only after both
            ' shared fields have been assigned, so later instances reuse the resource and
            ' dependency list instead of rebuilding them.
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' Dim dependencies(1) gives two slots, indexes 0 and 1: the markup file and its
                ' code file.
                Dim dependencies(1) As String
                dependencies(0) = "~/EMR/AntenatalNotes.aspx"
                dependencies(1) = "~/EMR/AntenatalNotes.aspx.vb"
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' Runs on every construction, not just the first; ScriptTimeout is measured in
            ' seconds, so 30000000 allows a request roughly 347 days before the server stops it.
            Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off wiring handlers by method name, such as Page_Load, so page
        ''' events reach code only through handlers that are attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlMeta
            Dim meta As New HtmlMeta()
            ' Set as a raw attribute through IAttributeAccessor; together with Content it renders
            ' a meta tag declaring the page as UTF-8 HTML.
            CType(meta, IAttributeAccessor).SetAttribute("http-equiv", "Content-Type")
            meta.Content = "text/html; charset=utf-8"
            Return meta
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlTitle
            Dim title As New HtmlTitle()
            Dim parser As IParserAccessor = title
            ' The title text is a literal child, so it renders between the title tags.
            parser.AddParsedSubObject(New LiteralControl("Antenatal Notes"))
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As New HtmlLink()
            ' The page lives in the EMR folder, so ../css/EMRStyle.css steps up one level and
            ' resolves to css/EMRStyle.css under the application root.
            link.Href = "../css/EMRStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/NSStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim link As New HtmlLink()
            ' No type attribute is set on this link; rel alone marks it as a stylesheet.
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        ''' <summary>
        ''' Assembles the page head, adding children in the order they render: the meta tag, the
        ''' title, the five stylesheet links, and finally a block of static markup.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim head As New HtmlHead("head")
            Dim meta As HtmlMeta = __BuildControl__control3()
            Dim title As HtmlTitle
            Dim styleLink, recordLink, nsLink, jqueryLink, recordLink2 As HtmlLink
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(meta)
            title = __BuildControl__control4()
            parser.AddParsedSubObject(title)
            styleLink = __BuildControl__control5()
            parser.AddParsedSubObject(styleLink)
            recordLink = __BuildControl__control6()
            parser.AddParsedSubObject(recordLink)
            nsLink = __BuildControl__control7()
            parser.AddParsedSubObject(nsLink)
            jqueryLink = __BuildControl__control8()
            parser.AddParsedSubObject(jqueryLink)
            recordLink2 = __BuildControl__control9()
            parser.AddParsedSubObject(recordLink2)
            ' Appends 11586 characters of static markup from the shared resource starting at
            ' offset 0; the final True argument tells the runtime that the block holds only ASCII
            ' characters.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 11586, True))
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim manager As New ScriptManager()
            ' Stored in the page's ScriptManager1 field so that page code can reach this instance;
            ' updateProgress1, the hidden fields and the named inputs below are stored the same
            ' way.
            ScriptManager1 = manager
            manager.ID = "ScriptManager1"
            Return manager
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal ctrl As Control)
            Dim parser As IParserAccessor = ctrl
            ' Each time the progress template is instantiated, this method adds the fixed
            ' "Working...Please Wait..." block to the container, which the UpdateProgress shows
            ' during asynchronous postbacks.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                    Working...Please Wait..." & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            Dim progress As New UpdateProgress()
            updateProgress1 = progress
            ' The template content is not built here; CompiledTemplateBuilder calls
            ' __BuildControl__control10 with a fresh container whenever the template is
            ' instantiated.
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control10))
            progress.ID = "updateProgress1"
            Return progress
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnFormat() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hdnFormat = hidden
            ' Both hidden fields start with no value; they get one only when something assigns or
            ' posts it.
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnFormat"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnChanged() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hdnChanged = hidden
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnChanged"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            ' New is the preselected option, so an untouched select posts back N; choosing
            ' Continues posts back C.
            item.Selected = True
            item.Text = "New"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As ListItem
            Dim item As New ListItem()
            item.Value = "C"
            item.Text = "Continues"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlselCoursestatus() As HtmlSelect
            Dim courseStatus As New HtmlSelect()
            selCoursestatus = courseStatus
            courseStatus.TemplateControl = Me
            courseStatus.ID = "selCoursestatus"
            CType(courseStatus, IAttributeAccessor).SetAttribute("style", "margin-left: 2%; width: 80%;")
            Dim newItem As ListItem = __BuildControl__control12()
            Dim continuesItem As ListItem
            Dim parser As IParserAccessor = courseStatus
            ' Options are added as parsed children in order, so New is listed before Continues.
            parser.AddParsedSubObject(newItem)
            continuesItem = __BuildControl__control13()
            parser.AddParsedSubObject(continuesItem)
            Return courseStatus
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtGravida() As HtmlInputText
            Dim input As New HtmlInputText()
            txtGravida = input
            ' Makes this page the control's template owner, as is done for every input and hidden
            ' field built here.
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtGravida"
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 80%; margin-left: 2%;")
            ' Gravida and para each accept up to 10 characters and have no keypress filter, unlike
            ' the outcome counts below.
            input.MaxLength = 10
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPara() As HtmlInputText
            Dim input As New HtmlInputText()
            txtPara = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtPara"
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 80%; margin-left: 1%;")
            input.MaxLength = 10
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtlivebirth() As HtmlInputText
            Dim input As New HtmlInputText()
            txtlivebirth = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtlivebirth"
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 80%; margin-left: 1%;")
            ' The outcome counts allow two characters, 0 to 99 if only digits are typed, and
            ' return the result of the client function numOnly on each keypress, so the key is
            ' cancelled when that function returns false.
            input.MaxLength = 2
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxttotabortions() As HtmlInputText
            Dim input As New HtmlInputText()
            txttotabortions = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txttotabortions"
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 80%; margin-left: 1%;")
            input.MaxLength = 2
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtEctopic() As HtmlInputText
            Dim input As New HtmlInputText()
            txtEctopic = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtEctopic"
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 80%; margin-left: 1%;")
            input.MaxLength = 2
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtStillbirths() As HtmlInputText
            Dim input As New HtmlInputText()
            txtStillbirths = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtStillbirths"
            ' The stillbirths input has no left margin, unlike the other count inputs, but keeps
            ' the same two-character limit and keypress check.
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 80%;")
            input.MaxLength = 2
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal ctrl As Control)
            Dim parser As IParserAccessor = ctrl
            ' Adds 1589 characters of resource markup starting at offset 11586, exactly where the
            ' head's block ends, so the two blocks lie back to back in the resource, at 0 to 11585
            ' and then 11586 to 13174.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11586, 1589, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As DataBoundLiteralControl
            ' Two static strings and one data-bound slot; rendering interleaves them as static 0,
            ' bound 0, static 1, so the row number falls inside the first table cell of the row.
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                <tr >" & vbCrLf & "                                    <td style=""text-align:center"">")
            literal.SetStaticString(1, vbCrLf & "                                        ")
            ' The row number is filled in only when DataBind runs; until then the bound slot is
            ' empty.
            AddHandler literal.DataBinding, AddressOf __DataBind__control16
            Return literal
        End Function

        Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            ' CType throws InvalidCastException if this literal is not inside a RepeaterItem, so
            ' it has to stay within a Repeater template.
            container = CType(target.BindingContainer, RepeaterItem)
            ' ItemIndex is zero-based, so adding 1 makes the first row show 1 and the third row
            ' show 3.
            target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Every repeater row gets its own hidItemSlno; RepeaterItem is a naming container, so
            ' rendered IDs stay unique per row while server code can still look each one up by
            ' this ID within its item.
            hidden.ID = "hidItemSlno"
            ' The value is assigned only during data binding; when the page is not rebound, the
            ' field keeps whatever value was posted back.
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control17
            Return hidden
        End Function

        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' DataItem is typed Object, so the column lookup is late-bound by name;
            ' Convert.ToString turns Nothing or DBNull into an empty string, so a missing value
            ' renders as an empty hidden field.
            target.Value = Convert.ToString(container.DataItem("PP_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidYear"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control18
            Return hidden
        End Function

        Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' The year column is copied as text with CurrentCulture, like every hidden field in
            ' this group, so the bound item must expose a PP_YEAR column.
            target.Value = Convert.ToString(container.DataItem("PP_YEAR"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidGender"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control19
            Return hidden
        End Function

        Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Gender is stored exactly as the row holds it; this handler does no mapping or
            ' validation.
            target.Value = Convert.ToString(container.DataItem("PP_GENDER"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidGestAge"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control20
            Return hidden
        End Function

        Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Gestational age goes in as text; any numeric meaning is left to whatever reads the
            ' field later.
            target.Value = Convert.ToString(container.DataItem("PP_GESTAGE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidBirthWt"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control21
            Return hidden
        End Function

        Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Formatting uses CurrentCulture, so a fractional weight such as 2.5 becomes 2,5 under
            ' a culture that uses a comma as its decimal separator.
            target.Value = Convert.ToString(container.DataItem("PP_BIRTHWT"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidDelType"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control22
            Return hidden
        End Function

        Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' The delivery type is copied as text; an empty cell gives an empty value, not an
            ' error.
            target.Value = Convert.ToString(container.DataItem("PP_DELTYPE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidBirthPlace"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control23
            Return hidden
        End Function

        Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Birth place is copied without trimming, so any surrounding whitespace in the row
            ' reaches the field unchanged.
            target.Value = Convert.ToString(container.DataItem("PP_BIRTHPLACE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidDuration"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control24
            Return hidden
        End Function

        Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Duration is copied as formatted text in the same way as the other columns; no unit
            ' is added here.
            target.Value = Convert.ToString(container.DataItem("PP_DURATION"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidCurStatus"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control25
            Return hidden
        End Function

        Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Unlike its neighbours, this field reads a PPC_ column, so the bound row has to carry
            ' PPC_CURRSTATUS alongside the PP_ columns.
            target.Value = Convert.ToString(container.DataItem("PPC_CURRSTATUS"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidComments"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control26
            Return hidden
        End Function

        Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Free-text comments go into the hidden field's value as they are, with no length
            ' limit or trimming applied here.
            target.Value = Convert.ToString(container.DataItem("PP_COMMENTS"), CultureInfo.CurrentCulture)
        End Sub

    End Class
End Namespace
