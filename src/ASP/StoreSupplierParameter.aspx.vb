Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    ''' <summary>
    ''' Builds this page's whole control tree on every request: a head with the title and five
    ''' links, then one form holding a ScriptManager, an UpdatePanel whose template lays out 48
    ''' numeric text boxes and a hidden Save button, and a hidden field outside the panel. Each
    ''' control that has an ID is stored in a field inherited from Store_StoreParameter.
    ''' Implementing IRequiresSessionState gives each request read and write session access. The
    ''' runtime holds that session's lock until the request ends, so requests of one session that
    ''' need write access run one after another.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class pharmacystore_storesupplierparameter_aspx
        Inherits Global.Store_StoreParameter
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' These shared fields are set once per application domain by the first constructor call
        ''' and are read by every later instance.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Holds the page's markup text as returned by ReadStringResource. It is loaded once and
        ''' shared by all instances. Each request installs it with SetStringResourcePointer in
        ''' FrameworkInitialize, and every CreateResourceBasedLiteralControl call then slices it by
        ''' offset and length.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Holds the wrapped form of the two paths listed in the constructor. FrameworkInitialize
        ''' hands it to AddWrappedFileDependencies on every request, so it has to be assigned before
        ''' the first instance is initialised. The constructor's first run ensures this.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' Each request gets its own page instance, so this runs once per request. Only the first
        ''' run in an application domain reads the resource and wraps the dependency list. Every
        ''' later run skips that block and only sets the path and the timeout.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Sub New()
            ' This sets the page's own path before anything reads it. Relative URLs and the
            ' template directory are derived from it.
            Me.AppRelativeVirtualPath = "~/PharmacyStore/StoreSupplierParameter.aspx"
            ' These fields are shared across all instances of this page. The resource and the
            ' file-dependency list are loaded on the first construction only, and later instances
            ' reuse them.
            If Not __initialized Then
                ' The result is kept as an Object and never inspected here. It is only handed on
                ' to SetStringResourcePointer, and the resource-based literals read their text
                ' through that.
                __stringResource = Me.ReadStringResource()
                ' In Visual Basic the number in the declaration is the highest index, not the
                ' length. So dependencies(1) holds two elements, indices 0 and 1, one for each
                ' file below.
                Dim dependencies(1) As String
                ' The markup file itself, given app-relative and with the same path as
                ' AppRelativeVirtualPath above.
                dependencies(0) = "~/PharmacyStore/StoreSupplierParameter.aspx"
                ' The code file that sits beside the markup file. Adding another path here adds
                ' one more file to track, and the array's upper bound has to grow with it, or the
                ' new assignment runs past the end of the array and throws.
                dependencies(1) = "~/PharmacyStore/StoreSupplierParameter.aspx.vb"
                ' The framework tracks these two files. A change to either one discards this page
                ' type, and the next request builds a new one.
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' The flag is raised only after both shared fields are assigned, so the block's
                ' work is complete before it is marked done. A later run that sees True relies on
                ' both fields already holding values.
                __initialized = True
            End If
            ' ScriptTimeout is in seconds, so 30000000 s is about 347 days (30000000 / 86400 ≈
            ' 347.2). It is set on every construction, that is, once per request. The runtime
            ' enforces it only when debug compilation is off.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                ' False means handlers such as Page_Load are not bound by their names.
                ' Store_StoreParameter must attach its handlers explicitly (Handles clauses or
                ' AddHandler), or they never run.
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Builds the &lt;title&gt; element. Its text is a LiteralControl child rather than a
        ''' property, so HtmlTitle renders the string between its tags exactly as given, including
        ''' the trailing space after Settings.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Dim ctrl As HtmlTitle = New HtmlTitle()
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl("Store :: Parameter Settings "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the favicon link. None of the five link builders sets an ID, so no field points
        ''' at these links, and code can reach them only through the head's Controls collection.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ' HtmlLink has a typed property for the address only, so rel goes in through
            ' IAttributeAccessor. The name and value are written into the tag as given.
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            ' Relative hrefs resolve from the page's folder, PharmacyStore, so "../" points one
            ' level above it.
            ctrl.Href = "../Img/favicon.ico"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the first of four stylesheet links. Each link builder returns a new HtmlLink and
        ''' leaves adding it to __BuildControlHead1, which fixes their order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ' Href goes through the typed property, while rel and type go in as raw attributes.
            ' All three end up as attributes of the same rendered <link> tag.
            ctrl.Href = "../css/EMRStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            ' This link and the next two set type text/css, and the jQuery UI link does not. For
            ' rel stylesheet, browsers treat a missing type as text/css, so all four stylesheets
            ' load the same way.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ' The folder is spelled CSS here and css in the other links. The string is rendered as
            ' written, so the two spellings reach one folder only where the server matches paths
            ' without regard to case.
            ctrl.Href = "../CSS/EMRPatientRecord.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/NSStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ' The theme name and the library build both appear in this path, and no other line
            ' here refers to them. Switching the theme therefore means editing this one string.
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the &lt;head&gt; and its children in render order: the title, the favicon, three
        ''' stylesheets, the jQuery UI theme, and then the first resource block. __BuildControlTree
        ''' adds the returned head straight after the doctype literal, so it is the first element
        ''' inside &lt;html&gt;.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            ' Building the head as an HtmlHead lets the page expose it as Page.Header. The title
            ' and links are added in this order and render in the same order.
            Dim headControl As HtmlHead = New HtmlHead("head")
            ' The inherited field is assigned before the ID and the children are set, so it
            ' already refers to this head while the rest of the method runs.
            Head1 = headControl
            ' Head1 is the only ID in the head. The title and the links get none.
            headControl.ID = "Head1"
            ' The title is built and added first, so it is the head's first child and renders
            ' before any link.
            Dim titleControl As HtmlTitle = __BuildControl__control2()
            Dim iconLink, emrStyleLink, patientRecordLink, nsStyleLink, jqueryUiLink As HtmlLink
            ' Children go in through AddParsedSubObject, the same route the markup uses. The head
            ' therefore sees the HtmlTitle among its children, and Page.Title can read or replace
            ' its text.
            Dim parser As IParserAccessor = CType(headControl, IParserAccessor)
            parser.AddParsedSubObject(titleControl)
            iconLink = __BuildControl__control3()
            parser.AddParsedSubObject(iconLink)
            emrStyleLink = __BuildControl__control4()
            parser.AddParsedSubObject(emrStyleLink)
            patientRecordLink = __BuildControl__control5()
            parser.AddParsedSubObject(patientRecordLink)
            nsStyleLink = __BuildControl__control6()
            ' The stylesheets load in this order, so for rules of equal specificity the later file
            ' wins. The jQuery UI theme overrides NSStyle, which overrides EMRPatientRecord, which
            ' overrides EMRStyle.
            parser.AddParsedSubObject(nsStyleLink)
            ' The theme link is built last among the links, which places it after the three other
            ' stylesheets in the rendered head.
            jqueryUiLink = __BuildControl__control7()
            parser.AddParsedSubObject(jqueryUiLink)
            ' The rest of the head markup comes from the string resource, starting at offset 0
            ' with a length of 16017.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 16017, True))
            Return headControl
        End Function

        ''' <summary>
        ''' The ScriptManager has no options set, so its defaults apply, including partial rendering
        ''' being enabled, which the UpdatePanel relies on.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlscripmanager1() As ScriptManager
            ' The manager gets no child controls and no settings. It renders the client script
            ' that the UpdatePanel's partial updates need. A page may hold only one ScriptManager,
            ' and a second one throws.
            Dim ctrl As ScriptManager = New ScriptManager()
            ' From here on, the inherited field scripmanager1 refers to this manager. The field
            ' name is used as it stands.
            scripmanager1 = ctrl
            ' The ID matches the field name, as it does for every control in this page that has an
            ' ID.
            ctrl.ID = "scripmanager1"
            Return ctrl
        End Function

        ''' <summary>
        ''' This is the first of the 48 band input builders. They all share one shape and differ
        ''' only in the field, the ID and the class. MaxLength = 6 limits typing in the browser
        ''' only; a posted value is not cut to that length on the server.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrFromOne() As HtmlInputText
            ' The box is an HTML input run on the server. On postback it loads its Value from the
            ' posted field of its name before Load runs. If the value differs from the previous
            ' one, it raises ServerChange for any handler attached to it.
            Dim ctrl As HtmlInputText = New HtmlInputText()
            ' This assignment is the only link between the inherited field and the box. The return
            ' value goes into the template body, not into the field.
            txtCrFromOne = ctrl
            ' This binds the control to this page, so URL resolution and template-relative lookups
            ' use the page's folder.
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ' maxlength counts characters, not magnitude. With 6 the browser accepts 999999 and
            ' ignores a seventh keystroke, and a longer pasted string is cut at six characters.
            ctrl.MaxLength = 6
            ' The keypress handler's return value decides whether the key is kept: returning false
            ' cancels it. NoDotsNumOnly has to exist in the page's script. If it does not, every
            ' key press raises a script error and the filter never applies.
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ' The posted value is matched back to this control through its ID. Renaming the ID
            ' changes the posted field name and any script lookups by ID.
            ctrl.ID = "txtCrFromOne"
            ' Every box has this same inline style. Right alignment lines up numbers of different
            ' lengths by their last digit down each column.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            ' The class marks the column role: "from" for lower bounds, "To" for upper bounds,
            ' "Weitage" for weights. CSS class selectors are case-sensitive, so the differing
            ' capitalisation has to stay exactly as written for any selector that matches it.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        ''' <summary>
        ''' Upper bound box of the first Cr band. Only its field, its ID and the class To set it
        ''' apart from the From box built just before it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrToOne() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrToOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtCrToOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            ' Sixteen boxes carry the class To, one per band for each of the four criteria. A
            ' class selector on To matches all sixteen at once.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        ''' <summary>
        ''' Weight box of the first Cr band. It is the third and last box in its row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrWeightageOne() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrWeightageOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ' The ID spells Weightage while the class spells Weitage. A selector written with one
            ' spelling finds nothing that uses the other.
            ctrl.ID = "txtCrWeightageOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        ''' <summary>
        ''' Across these builders the band number appears only in the ID and the field suffix, One
        ''' to Four. The attributes and classes are the same for every band.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrFromTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrFromTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtCrFromTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrToTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrToTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtCrToTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        ''' <summary>
        ''' The box posts its text as typed. When the box is left blank, Value returns an empty
        ''' string rather than Nothing, so code reading this field gets "" for a missing weight and
        ''' has to handle it before any numeric conversion.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrWeightageTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrWeightageTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtCrWeightageTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        ''' <summary>
        ''' Pasting or dropping text raises no keypress, so the filter on this box never sees that
        ''' input. The posted value can therefore hold characters the filter would have refused.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrFromThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrFromThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtCrFromThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrToThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrToThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtCrToThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrWeightageThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrWeightageThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtCrWeightageThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        ''' <summary>
        ''' Band Four is the last Cr band. Once its three boxes are added, the template moves on to
        ''' the Dv rows.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrFromFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrFromFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtCrFromFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrToFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrToFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtCrToFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        ''' <summary>
        ''' The last Cr box. It is added just before the 1552-character block that separates the Cr
        ''' rows from the Dv rows.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCrWeightageFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCrWeightageFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtCrWeightageFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        ''' <summary>
        ''' The Dv boxes start here. They repeat the Cr pattern with the same limits, the same
        ''' keypress handler and the same classes.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvFromOne() As HtmlInputText
            ' First Dv box. The Dv IDs mirror the Cr ones with Dv in place of Cr, which keeps
            ' every ID in the page distinct.
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvFromOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ' IDs must be unique within their naming container. Adding a second control with one
            ' of these IDs throws when that control joins the tree.
            ctrl.ID = "txtDvFromOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvToOne() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvToOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvToOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvWeightageOne() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvWeightageOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvWeightageOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvFromTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvFromTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvFromTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvToTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvToTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvToTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        ''' <summary>
        ''' The weight boxes use the same keypress filter as the bound boxes, so weights and bounds
        ''' accept the same typed characters.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvWeightageTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvWeightageTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvWeightageTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvFromThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvFromThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvFromThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvToThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvToThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvToThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvWeightageThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvWeightageThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvWeightageThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        ''' <summary>
        ''' DebuggerNonUserCode marks this builder, like the other builders, as non-user code. With
        ''' Just My Code enabled, the debugger steps over it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvFromFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvFromFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvFromFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvToFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvToFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvToFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        ''' <summary>
        ''' The last Dv box. The 1606-character block after it leads into the QA rows.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDvWeightageFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDvWeightageFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtDvWeightageFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        ''' <summary>
        ''' The QA boxes start here. They repeat the same pattern as Cr and Dv.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAFromOne() As HtmlInputText
            ' First QA box. QA is written in capitals in every ID here. Element lookups by ID in
            ' browser script are case-sensitive, so script has to use the same capitals.
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAFromOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAFromOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAToOne() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAToOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAToOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAWeightageOne() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAWeightageOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAWeightageOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAFromTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAFromTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAFromTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAToTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAToTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAToTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAWeightageTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAWeightageTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAWeightageTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAFromThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAFromThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAFromThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        ''' <summary>
        ''' The builder sets no Value, so the box renders empty on a first request unless its
        ''' field's Value is set later in the same request.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAToThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAToThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAToThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAWeightageThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAWeightageThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAWeightageThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAFromFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAFromFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAFromFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAToFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAToFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAToFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        ''' <summary>
        ''' The last QA box. It is followed by the 1615-character block that leads into the RK rows.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQAWeightageFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtQAWeightageFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtQAWeightageFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        ''' <summary>
        ''' The RK boxes start here. They are the last criterion, and their Weightage Four box is
        ''' followed by the Save button.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKFromOne() As HtmlInputText
            ' First RK box. RK's 12 boxes complete the 48: four criteria, four bands each, and
            ' three boxes per band, so 4 × 4 × 3 = 48.
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKFromOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKFromOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKToOne() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKToOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKToOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKWeightageOne() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKWeightageOne = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKWeightageOne"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKFromTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKFromTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKFromTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKToTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKToTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKToTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKWeightageTwo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKWeightageTwo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKWeightageTwo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKFromThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKFromThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKFromThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKToThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKToThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKToThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKWeightageThree() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKWeightageThree = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKWeightageThree"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKFromFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKFromFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKFromFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "from")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKToFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKToFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKToFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "To")
            Return ctrl
        End Function

        ''' <summary>
        ''' The final text box. After it the template adds one 922-character block and then the Save
        ''' button.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRKWeightageFour() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRKWeightageFour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NoDotsNumOnly(event);")
            ctrl.ID = "txtRKWeightageFour"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75px; text-align: right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Weitage")
            Return ctrl
        End Function

        ''' <summary>
        ''' This builds the Save button. ApplyStyleSheetSkin applies the page's stylesheet theme
        ''' skin, if there is one, before the properties below are set, so the values set here
        ''' override the skin.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtSaveCommonParameters() As Button
            ' A Button renders a submit input. On postback, the button whose name arrives with the
            ' form raises Click on the server, so a click started from script still reaches the
            ' server-side handler.
            Dim ctrl As Button = New Button()
            btSaveCommonParameters = ctrl
            ' TemplateControl is set first, so the button already belongs to this page when
            ' ApplyStyleSheetSkin runs.
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btSaveCommonParameters"
            ' Text becomes the value attribute. The browser posts this same value under the
            ' button's name when the button is clicked.
            ctrl.Text = "Save"
            ' CssClass renders as the class attribute. The inline style below overrides any class
            ' rule for padding, height, width and display, except rules marked !important.
            ctrl.CssClass = "NewButton"
            ' display: none hides the button but keeps it in the page. It can still submit when it
            ' is clicked from script, but users cannot click it directly.
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 5px; height: 37px; width: 100px; display: none")
            Return ctrl
        End Function

        ''' <summary>
        ''' This is the template body of the UpdatePanel. Controls are added in render order: for
        ''' each criterion (Cr, Dv, QA, RK) there are four bands, One to Four, and each band has a
        ''' From box, a To box and a Weightage box, with markup in between. The add order, not the
        ''' declaration order above, decides the layout.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            ' These locals only carry each box from its builder to AddParsedSubObject, because the
            ' inherited fields are set inside the builders. Their declaration order has no effect
            ' on the layout.
            Dim crFromOne, crFromFour, crToFour, crWeightageFour, dvFromOne, dvToOne, dvWeightageOne, dvFromTwo, dvToTwo, dvWeightageTwo, dvFromThree, crToOne, dvToThree, dvWeightageThree, dvFromFour, dvToFour, dvWeightageFour, qaFromOne, qaToOne, qaWeightageOne, qaFromTwo, qaToTwo, crWeightageOne, qaWeightageTwo, qaFromThree, qaToThree, qaWeightageThree, qaFromFour, qaToFour, qaWeightageFour, rkFromOne, rkToOne, rkWeightageOne, crFromTwo, rkFromTwo, rkToTwo, rkWeightageTwo, rkFromThree, rkToThree, rkWeightageThree, rkFromFour, rkToFour, rkWeightageFour As HtmlInputText
            Dim saveButton As Button
            Dim crToTwo, crWeightageTwo, crFromThree, crToThree, crWeightageThree As HtmlInputText
            ' __ctrl is the container the UpdatePanel passes in when it instantiates the template.
            ' Everything added here becomes that container's children, not the form's.
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' The resource blocks tile one string resource back to back: each offset equals the
            ' previous offset plus its length. For example, the head block is 0 + 16017 = 16017,
            ' which is where this block starts, and 16017 + 1729 = 17746 starts the next one. The
            ' chain ends at 27394 + 583 = 27977 in the form. Changing one block's length shifts
            ' every later offset.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16017, 1729, True))
            ' Each box is built and then added at once. A box that was built but never added would
            ' leave its field set while the box itself never renders or receives posted data.
            crFromOne = __BuildControltxtCrFromOne()
            parser.AddParsedSubObject(crFromOne)
            ' This closes the previous box's cell and opens the next cell at 25% width, so the
            ' three boxes of one band sit in adjacent cells.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            crToOne = __BuildControltxtCrToOne()
            parser.AddParsedSubObject(crToOne)
            ' The same separator text goes between every From and To box and every To and
            ' Weightage box. Each use creates a new LiteralControl, because a control can have
            ' only one parent.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            crWeightageOne = __BuildControltxtCrWeightageOne()
            parser.AddParsedSubObject(crWeightageOne)
            ' Blocks of 329 or 330 characters sit between bands of the same criterion. This one
            ' runs from 17746 to 18075 (17746 + 329).
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17746, 329, True))
            ' Band Two of Cr begins here, right after the first 329-character gap block.
            crFromTwo = __BuildControltxtCrFromTwo()
            parser.AddParsedSubObject(crFromTwo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            crToTwo = __BuildControltxtCrToTwo()
            parser.AddParsedSubObject(crToTwo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            crWeightageTwo = __BuildControltxtCrWeightageTwo()
            parser.AddParsedSubObject(crWeightageTwo)
            ' Starts at 18075, where the previous gap block ends, and runs to 18075 + 329 = 18404,
            ' where the next one begins.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18075, 329, True))
            crFromThree = __BuildControltxtCrFromThree()
            parser.AddParsedSubObject(crFromThree)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            crToThree = __BuildControltxtCrToThree()
            parser.AddParsedSubObject(crToThree)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            crWeightageThree = __BuildControltxtCrWeightageThree()
            parser.AddParsedSubObject(crWeightageThree)
            ' 18404 + 329 = 18733, the start of the block between Cr and Dv.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18404, 329, True))
            crFromFour = __BuildControltxtCrFromFour()
            parser.AddParsedSubObject(crFromFour)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            crToFour = __BuildControltxtCrToFour()
            parser.AddParsedSubObject(crToFour)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            crWeightageFour = __BuildControltxtCrWeightageFour()
            parser.AddParsedSubObject(crWeightageFour)
            ' The longer blocks (1552, 1606, 1615) sit between one criterion's last band and the
            ' next criterion's first band. This one runs from 18733 to 20285 (18733 + 1552), where
            ' the first Dv gap block begins.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18733, 1552, True))
            dvFromOne = __BuildControltxtDvFromOne()
            parser.AddParsedSubObject(dvFromOne)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            dvToOne = __BuildControltxtDvToOne()
            parser.AddParsedSubObject(dvToOne)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            dvWeightageOne = __BuildControltxtDvWeightageOne()
            parser.AddParsedSubObject(dvWeightageOne)
            ' The last argument marks the slice as ASCII-only text, as for every block here. This
            ' first Dv gap runs from 20285 to 20285 + 329 = 20614.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20285, 329, True))
            dvFromTwo = __BuildControltxtDvFromTwo()
            parser.AddParsedSubObject(dvFromTwo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            dvToTwo = __BuildControltxtDvToTwo()
            parser.AddParsedSubObject(dvToTwo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            dvWeightageTwo = __BuildControltxtDvWeightageTwo()
            parser.AddParsedSubObject(dvWeightageTwo)
            ' 20614 + 329 = 20943.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20614, 329, True))
            dvFromThree = __BuildControltxtDvFromThree()
            parser.AddParsedSubObject(dvFromThree)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            dvToThree = __BuildControltxtDvToThree()
            parser.AddParsedSubObject(dvToThree)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            dvWeightageThree = __BuildControltxtDvWeightageThree()
            parser.AddParsedSubObject(dvWeightageThree)
            ' 20943 + 329 = 21272, where the block between Dv and QA starts.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20943, 329, True))
            dvFromFour = __BuildControltxtDvFromFour()
            parser.AddParsedSubObject(dvFromFour)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            dvToFour = __BuildControltxtDvToFour()
            parser.AddParsedSubObject(dvToFour)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            dvWeightageFour = __BuildControltxtDvWeightageFour()
            parser.AddParsedSubObject(dvWeightageFour)
            ' Runs from 21272 to 21272 + 1606 = 22878 and separates the last Dv row from the first
            ' QA row.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21272, 1606, True))
            qaFromOne = __BuildControltxtQAFromOne()
            parser.AddParsedSubObject(qaFromOne)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            qaToOne = __BuildControltxtQAToOne()
            parser.AddParsedSubObject(qaToOne)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            qaWeightageOne = __BuildControltxtQAWeightageOne()
            parser.AddParsedSubObject(qaWeightageOne)
            ' 22878 + 329 = 23207. This is the last 329-character gap. The later QA gaps and all
            ' the RK gaps are 330.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22878, 329, True))
            qaFromTwo = __BuildControltxtQAFromTwo()
            parser.AddParsedSubObject(qaFromTwo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            qaToTwo = __BuildControltxtQAToTwo()
            parser.AddParsedSubObject(qaToTwo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            qaWeightageTwo = __BuildControltxtQAWeightageTwo()
            parser.AddParsedSubObject(qaWeightageTwo)
            ' 23207 + 330 = 23537. From here on each gap is 330 long, so each later offset moves
            ' one character further than a 329 gap would.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23207, 330, True))
            qaFromThree = __BuildControltxtQAFromThree()
            parser.AddParsedSubObject(qaFromThree)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            qaToThree = __BuildControltxtQAToThree()
            parser.AddParsedSubObject(qaToThree)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            qaWeightageThree = __BuildControltxtQAWeightageThree()
            parser.AddParsedSubObject(qaWeightageThree)
            ' 23537 + 330 = 23867, where the block between QA and RK starts.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23537, 330, True))
            qaFromFour = __BuildControltxtQAFromFour()
            parser.AddParsedSubObject(qaFromFour)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            qaToFour = __BuildControltxtQAToFour()
            parser.AddParsedSubObject(qaToFour)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            qaWeightageFour = __BuildControltxtQAWeightageFour()
            parser.AddParsedSubObject(qaWeightageFour)
            ' Runs from 23867 to 23867 + 1615 = 25482 and separates the last QA row from the first
            ' RK row.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23867, 1615, True))
            rkFromOne = __BuildControltxtRKFromOne()
            parser.AddParsedSubObject(rkFromOne)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            rkToOne = __BuildControltxtRKToOne()
            parser.AddParsedSubObject(rkToOne)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            rkWeightageOne = __BuildControltxtRKWeightageOne()
            parser.AddParsedSubObject(rkWeightageOne)
            ' 25482 + 330 = 25812.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25482, 330, True))
            rkFromTwo = __BuildControltxtRKFromTwo()
            parser.AddParsedSubObject(rkFromTwo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            rkToTwo = __BuildControltxtRKToTwo()
            parser.AddParsedSubObject(rkToTwo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            rkWeightageTwo = __BuildControltxtRKWeightageTwo()
            parser.AddParsedSubObject(rkWeightageTwo)
            ' 25812 + 330 = 26142.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25812, 330, True))
            rkFromThree = __BuildControltxtRKFromThree()
            parser.AddParsedSubObject(rkFromThree)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            rkToThree = __BuildControltxtRKToThree()
            parser.AddParsedSubObject(rkToThree)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            rkWeightageThree = __BuildControltxtRKWeightageThree()
            parser.AddParsedSubObject(rkWeightageThree)
            ' 26142 + 330 = 26472, where the final panel block starts.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26142, 330, True))
            rkFromFour = __BuildControltxtRKFromFour()
            parser.AddParsedSubObject(rkFromFour)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            rkToFour = __BuildControltxtRKToFour()
            parser.AddParsedSubObject(rkToFour)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""25%"">" & vbCrLf & "                                                "))
            rkWeightageFour = __BuildControltxtRKWeightageFour()
            parser.AddParsedSubObject(rkWeightageFour)
            ' The last panel block runs from 26472 to 27394 (26472 + 922) and comes directly
            ' before the Save button.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26472, 922, True))
            ' The Save button is built after all 48 boxes, so it is the template's last control
            ' before the closing markup.
            saveButton = __BuildControlbtSaveCommonParameters()
            ' A Button inside the panel's template is a trigger of that panel by default. Clicking
            ' it posts back asynchronously, and only the panel's region is re-rendered.
            parser.AddParsedSubObject(saveButton)
            ' Ends the template with a closing </div> whose opening tag lies in markup rendered
            ' earlier. The two tags have to be edited together, or the panel's markup goes out of
            ' balance.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                      " & vbCrLf & "             " & vbCrLf & "           " & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdParameter() As UpdatePanel
            ' The panel gets no update mode or trigger settings, so UpdateMode stays Always and
            ' ChildrenAsTriggers stays true. The panel therefore re-renders on every asynchronous
            ' postback, whether or not its own button started it.
            Dim ctrl As UpdatePanel = New UpdatePanel()
            ' The inherited field refers to the panel as soon as it exists, before its template
            ' and ID are set.
            UpdParameter = ctrl
            ' The panel builds its contents from this template when it instantiates the template,
            ' not at this point. The 48 text box fields and the Save button field are assigned
            ' only when __BuildControl__control8 runs, so they stay Nothing until the panel has
            ' created its contents.
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control8))
            ' This is the inline style on the panel's wrapper element. height: 92% resolves
            ' against the parent's height, so it only takes effect when the parent has a defined
            ' height. The cast goes through Object, so that where the UpdatePanel does not implement
            ' IAttributeAccessor (Mono) the style is left out.
            TryCast(CObj(ctrl), IAttributeAccessor)?.SetAttribute("style", "width: 100%; box-sizing:border-box; height:92%; padding:0px;")
            ' The ID is set after the template and the style. It appears on the panel's wrapper
            ' element, and the client script that applies partial updates finds that region by it,
            ' so renaming the ID changes the element's ID too.
            ctrl.ID = "UpdParameter"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdntriggerbtnOrnot() As HtmlInputHidden
            ' A hidden input run on the server. Its Value is a string that the form posts back,
            ' and it shows nothing on screen.
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hdntriggerbtnOrnot = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Unlike the boxes, this field sits directly in the form. It is assigned as soon as
            ' the form is built and never waits for the panel's template.
            ctrl.ID = "hdntriggerbtnOrnot"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            ' This single server form carries every input and the hidden field on postback.
            Dim formControl As HtmlForm = New HtmlForm()
            ' The inherited form1 field refers to the form before any of its children are added.
            form1 = formControl
            ' The ID matches the field name and is rendered as the form element's id.
            formControl.ID = "form1"
            Dim scriptManagerControl As ScriptManager
            Dim updatePanelControl As UpdatePanel
            Dim hiddenControl As HtmlInputHidden
            Dim parser As IParserAccessor = CType(formControl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            scriptManagerControl = __BuildControlscripmanager1()
            ' The ScriptManager has to enter the tree before the UpdatePanel. An UpdatePanel with
            ' no ScriptManager ahead of it throws when the page initialises.
            parser.AddParsedSubObject(scriptManagerControl)
            ' This block starts at 27394, exactly where the panel's last block ends (26472 + 922).
            ' It is therefore the tail of the same chain, even though it renders before the
            ' panel's contents.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27394, 583, True))
            ' Added after the 583-character block and before the hidden field, which fixes where
            ' the panel's region renders inside the form.
            updatePanelControl = __BuildControlUpdParameter()
            parser.AddParsedSubObject(updatePanelControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "        "))
            ' The hidden field lies outside the UpdatePanel, so partial updates never re-render
            ' it. Its value is still posted with every asynchronous postback, because the whole
            ' form is sent each time.
            hiddenControl = __BuildControlhdntriggerbtnOrnot()
            ' Added after the panel, so the hidden input renders after the panel's wrapper
            ' element, followed only by whitespace.
            parser.AddParsedSubObject(hiddenControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return formControl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_storesupplierparameter_aspx)
            ' The culture is set before any control is created, so culture-sensitive work during
            ' tree building already sees the request's culture.
            Me.InitializeCulture()
            Dim headControl As HtmlHead
            Dim formControl As HtmlForm
            ' The page is the root here. FrameworkInitialize passes Me, so __ctrl and Me are the
            ' same object, and the children go straight into the page's Controls.
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' The doctype and the opening <html> tag are plain literals. The matching closing tags
            ' are added after the form at the end of this method.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            ' The head is built before the body literal, so it renders inside <html> and before
            ' <body>.
            headControl = __BuildControlHead1()
            parser.AddParsedSubObject(headControl)
            ' Opens <body> as plain text. The page has no server-side body control, so code cannot
            ' set body attributes through a field.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            ' The form is the only server control inside the body. The manager, the panel, the
            ' boxes, the button and the hidden field are all its descendants.
            formControl = __BuildControlform1()
            parser.AddParsedSubObject(formControl)
            ' Closes the body and html elements opened by the earlier literals. A control added
            ' after this line would render after </html>.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        ''' <summary>
        ''' The framework calls this once per page instance during the page's own initialisation,
        ''' before the Init events. The head, form, manager and panel therefore already exist when
        ''' any Init handler runs.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' The order matters here: the base setup first, then the resource pointer, then the
            ' tree that reads it, then the dependencies and validation.
            MyBase.FrameworkInitialize()
            ' This must run before the tree is built. Every CreateResourceBasedLiteralControl call
            ' below reads its markup through this resource pointer, and none of them would find
            ' their text without it.
            Me.SetStringResourcePointer(__stringResource, 0)
            ' Passing Me makes this page both the owner of the builder methods and the root of the
            ' tree.
            __BuildControlTree(Me)
            ' Attaches the two files named in the constructor to this response. When the page is
            ' output-cached, an edit to either file removes the cached copy.
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' Turns on request validation for this request. The check runs lazily, when Form,
            ' QueryString or Cookies are first read. A posted text box value that looks like
            ' markup (for example one containing "<x") therefore throws
            ' HttpRequestValidationException at that read, not here.
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' The page folds this value into the signing and checking of its view state, so view state
        ''' posted from a page type with a different value fails that check.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            ' This is an opaque constant tied to this page's control hierarchy. It should change
            ' only together with the tree built here.
            Return -1429295338
        End Function

        ''' <summary>
        ''' The runtime calls this entry point once for each request to the page. It runs the whole
        ''' page life cycle, FrameworkInitialize included.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' This passes straight through to the base page, where request handling happens.
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
