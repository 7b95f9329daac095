Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    ''' <summary>
    ''' Page class for ~/FrontDesk/IPSearch.aspx. It builds the whole control tree in code on top of
    ''' FrontDesk_Admitted_Patient_List, which declares the control fields assigned in the builder
    ''' methods below.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class frontdesk_ipsearch_aspx
        Inherits Global.FrontDesk_Admitted_Patient_List

        ''' <summary>
        ''' Shared across all instances in the application domain and set only once, guarded by this
        ''' flag.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' The string resource is read once by the first instance in the constructor, and every
        ''' later instance shares it. FrameworkInitialize points each new page at it before the
        ''' control tree is built. Every offset and length pair passed to
        ''' CreateResourceBasedLiteralControl or WriteUTF8ResourceString in this class is read from
        ''' it. The pairs run back to back: the first starts at 0, each later one starts where the
        ''' one before it ends, and the last ends at 22285 (13532 plus 8753).
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' The dependency list is built once in the constructor by GetWrappedFileDependencies and
        ''' is passed unchanged to AddWrappedFileDependencies in every FrameworkInitialize. It stays
        ''' Nothing until the first instance has been constructed. Object creation always runs the
        ''' constructor before FrameworkInitialize, so the value is filled by the time it is read.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' A new instance serves each request to the page. The constructor sets the page's virtual
        ''' path. For the first instance only, it also fills the shared resource and dependency
        ''' fields that FrameworkInitialize reads later. No controls are created here; the tree is
        ''' built later by __BuildControlTree.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Sub New()
            ' The base constructor runs first. Whatever FrontDesk_Admitted_Patient_List sets up at
            ' construction is therefore in place before this page sets its path or touches the
            ' shared fields.
            MyBase.New()
            ' The app-relative path names the page's own location. The framework uses it when it
            ' resolves "~" and relative URLs for this page, and the same string is listed again
            ' below as the first file dependency.
            Me.AppRelativeVirtualPath = "~/FrontDesk/IPSearch.aspx"
            ' The shared fields are filled once by the first instance in the application domain.
            ' Every later instance reuses the same string resource and dependency list.
            If Not frontdesk_ipsearch_aspx.__initialized Then
                ' ReadStringResource loads the page's string resource. This is the block of fixed
                ' markup that the resource literals and the render method read by offset and
                ' length.
                frontdesk_ipsearch_aspx.__stringResource = Me.ReadStringResource()
                ' New String(1) sets the upper bound, not the size, so this array holds two
                ' entries at indexes 0 and 1. Adding a third dependency needs New String(2).
                Dim dependencies As String() = New String(1) {}
                ' Both slots have to be filled. A slot left unset would stay Nothing in the array
                ' passed on to GetWrappedFileDependencies.
                dependencies(0) = "~/FrontDesk/IPSearch.aspx"
                dependencies(1) = "~/FrontDesk/IPSearch.aspx.vb"
                ' GetWrappedFileDependencies turns the path array into the single object that
                ' AddWrappedFileDependencies takes. Because it runs inside the guarded block, the
                ' conversion happens once per application domain, not once per request.
                frontdesk_ipsearch_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' The flag is set only after both shared fields have their values. An instance
                ' that later sees True on this thread finds a filled resource and a filled
                ' dependency list.
                frontdesk_ipsearch_aspx.__initialized = True
            End If
            ' ScriptTimeout is in seconds and is set on every new page instance, so each request
            ' to this page gets the same limit. It only takes effect when debugging is off for the
            ' application.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' The framework reads this property when it decides whether to wire page events by method
        ''' name. The override is part of the class, so every instance of this page gives the same
        ''' answer.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                ' Returning False means methods named Page_Load and the like are not hooked up by
                ' name. Each page event handler must be attached through Handles or AddHandler.
                SupportAutoEvents = False
            End Get

        End Property

        ''' <summary>
        ''' Creates the page's single ScriptManager. UpdatePanel1 and UpdateProgess1 both require a
        ''' ScriptManager on the page. The partial rendering it manages is what turns postbacks from
        ''' inside UpdatePanel1 into asynchronous requests instead of full page loads.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManger1() As ScriptManager
            ' The ScriptManager is the form's first child, ahead of the UpdateProgress and the
            ' UpdatePanel, which need it on the page when they initialise.
            Dim __ctrl As ScriptManager = New ScriptManager()
            ' The new control is stored in the field declared by FrontDesk_Admitted_Patient_List,
            ' which lets server code in that class reach it. Every builder below assigns its field
            ' the same way before it returns the control.
            ScriptManger1 = __ctrl
            ' The ID is used exactly as spelled. Server code or client script that looks this
            ' control up by ID must use "ScriptManger1".
            __ctrl.ID = "ScriptManger1"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the page heading block: a div whose only child is one fixed literal holding the
        ''' h1 markup and its text.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlDivPageHead() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            DivPageHead = __ctrl
            ' SetAttribute through IAttributeAccessor stores the attribute as plain text in the
            ' control's attribute collection. It is rendered exactly as given, with no checking of
            ' the class names.
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "TitleDisplayNew")
            __ctrl.ID = "DivPageHead"
            ' A top offset only moves an element that is positioned. Whether this div is
            ' positioned depends on the TitleDisplayNew rule in the stylesheet, not on this line.
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "top: -4px;")
            Dim __parser As IParserAccessor = __ctrl
            ' The heading text is inside a literal, not a server control with its own ID. Server
            ' code can only change it by editing or replacing this literal in the div's Controls
            ' collection.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <h1>" & vbCrLf & "                In-Patient Search</h1>" & vbCrLf & "        "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' Build method for the progress template. The template builder calls it with a fresh
        ''' container each time the template is instantiated, and it adds one fixed literal with the
        ''' loading message as the container's only child.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        ''' <summary>
        ''' Builds the page-level progress indicator. It sits in the container div ahead of
        ''' UpdatePanel1, outside the panel, so the asynchronous postbacks it reports on do not
        ''' re-render it. By default it shows its template only when a postback takes longer than
        ''' 500 milliseconds, the default DisplayAfter.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdateProgess1() As UpdateProgress
            ' No AssociatedUpdatePanelID is set, so this indicator shows during an asynchronous
            ' postback from any UpdatePanel on the page.
            Dim __ctrl As UpdateProgress = New UpdateProgress()
            UpdateProgess1 = __ctrl
            ' The template only contains static text. It is instantiated each time the progress
            ' control renders, and nothing in it can be reached from server code.
            __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
            __ctrl.ID = "UpdateProgess1"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds hidHeight, a hidden input with no initial value. Whatever client script writes
        ''' into it in the browser is posted back with the form and becomes the control's Value on
        ''' the server.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhidHeight() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidHeight = __ctrl
            ' HtmlInputHidden already renders as a hidden input; this attribute sets the same type
            ' again.
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidHeight"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Patient ID filter box. Nothing in this builder checks the value on the
        ''' server. MaxLength only limits what the browser accepts, so a request sent without the
        ''' browser can post a longer value.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPid() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtPid = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID")
            ' pasteable is not a standard HTML attribute, so the browser gives it no behaviour. It
            ' only matters to script or CSS that selects elements carrying it. Of the text boxes,
            ' only txtPid and txtMobileNumber have it.
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            ' HtmlInputControl takes the posted name from UniqueID. Assigning Name does not change
            ' the name attribute, so client script that looks fields up by name sees the UniqueID.
            __ctrl.Name = "txtPid"
            ' An empty Value is only the first-render value. On postback, HtmlInputText loads the
            ' posted text, so whatever the user typed replaces it before page code reads Value.
            __ctrl.Value = ""
            __ctrl.ID = "txtPid"
            ' MaxLength renders the HTML maxlength attribute, which limits what the browser lets
            ' the user type or paste to 10 characters.
            __ctrl.MaxLength = 10
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Patient Name filter box. The browser caps it at 100 characters, the longest
        ''' of the capped text boxes on the page.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientName() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtPatientName = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            ' The three-character rule appears only as placeholder text. The control itself sets
            ' no minimum length.
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "3 characters are needed")
            __ctrl.Name = "txtPatientName"
            __ctrl.Value = ""
            __ctrl.ID = "txtPatientName"
            ' The 100-character cap applies only in the browser. The server receives whatever
            ' length is posted.
            __ctrl.MaxLength = 100
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the From admitted-date box. It is a plain text input, so the browser does not
        ''' check that the text is a date; any parsing is left to code that reads Value.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFrmVisit() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtFrmVisit = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ' The trailing space in the class value has no effect, because the browser splits
            ' class names on whitespace.
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single ")
            __ctrl.Name = "txtFrmVisit"
            __ctrl.ID = "txtFrmVisit"
            __ctrl.Value = ""
            ' Placeholder text shows only while the box is empty, and it is never posted as the
            ' value.
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "From Admitted date")
            ' Ten characters is exactly the length of a dd/MM/yyyy value, the format the grid
            ' shows: two day digits, two month digits, four year digits and two separators.
            __ctrl.MaxLength = 10
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the mobile-number filter box, the only text box here with a keypress handler
        ''' attached.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtMobileNumber() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtMobileNumber = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Mobile Number")
            __ctrl.Name = "txtMobileNumber"
            __ctrl.Value = ""
            __ctrl.ID = "txtMobileNumber"
            ' Allows up to 20 characters in the browser.
            __ctrl.MaxLength = 20
            ' numOnly runs on keypress, and returning false from a keypress handler cancels the
            ' key. Pasted text raises no keypress, so this handler never sees it.
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the salutation list. It is styled by the input_single2 and W93 classes, which it
        ''' shares with most of the other lists.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbSalutation() As HtmlSelect
            ' No options are declared for this list or the other selects. Each list stays empty
            ' until items are added at run time.
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            cmbSalutation = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single2 W93")
            __ctrl.Name = "cmbSalutation"
            __ctrl.ID = "cmbSalutation"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Patient Type list, styled the same way as the salutation list.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbPatientType() As HtmlSelect
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            cmbPatientType = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single2 W93")
            __ctrl.Name = "cmbPatientType"
            __ctrl.ID = "cmbPatientType"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the To admitted-date box, the upper end of the range that starts with
        ''' txtFrmVisit. Nothing in this builder checks that the two values form a valid range.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtToVisit() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtToVisit = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single ")
            __ctrl.Name = "txtToVisit"
            __ctrl.ID = "txtToVisit"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "To Admitted Date")
            __ctrl.Value = ""
            ' Same ten-character limit as the From date, one dd/MM/yyyy value.
            __ctrl.MaxLength = 10
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Speciality list, with the same classes as the other W93 lists.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbSpeciality() As HtmlSelect
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            cmbSpeciality = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single2 W93")
            __ctrl.Name = "cmbSpeciality"
            __ctrl.ID = "cmbSpeciality"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the address filter box. It is the only text box in the search panel that sets no
        ''' MaxLength, so the browser accepts text of any length.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAddress() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtAddress = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Address")
            __ctrl.Name = "txtAddress"
            __ctrl.Value = ""
            __ctrl.ID = "txtAddress"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Doctor list. Its class is only input_single2, without W93, so no width rule
        ''' tied to W93 applies to it, unlike the other lists.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbDoctor() As HtmlSelect
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            cmbDoctor = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single2")
            __ctrl.Name = "cmbDoctor"
            __ctrl.ID = "cmbDoctor"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Region list, styled like the other W93 lists.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbRegion() As HtmlSelect
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            cmbRegion = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single2 W93")
            __ctrl.Name = "cmbRegion"
            __ctrl.ID = "cmbRegion"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Organization list. It is filled and read like the other lists, and no options
        ''' are declared here.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbOrganization() As HtmlSelect
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            cmbOrganization = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single2 W93")
            __ctrl.Name = "cmbOrganization"
            __ctrl.ID = "cmbOrganization"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Organization")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the CmbNs list, styled like the other W93 lists. The field and ID keep the same
        ''' capitalisation, so lookups by ID must match it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlCmbNs() As HtmlSelect
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            CmbNs = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single2 W93")
            __ctrl.Name = "CmbNs"
            __ctrl.ID = "CmbNs"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Ref.Hospital list. Its class value has two spaces between the names, which
        ''' the browser reads the same as one.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbRefHospital() As HtmlSelect
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            cmbRefHospital = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single2  W93")
            __ctrl.Name = "cmbRefHospital"
            __ctrl.ID = "cmbRefHospital"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Ref.Hospital")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the list stored in cmbRefDcotor. The field, ID and Name all use this spelling, so
        ''' server code and script that find it must use it too.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbRefDcotor() As HtmlSelect
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            cmbRefDcotor = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single2  W93")
            __ctrl.Name = "cmbRefDcotor"
            __ctrl.ID = "cmbRefDcotor"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Ref.Doctor")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds ChkCurentIPList, a filter checkbox. It starts unchecked because Checked is never
        ''' set here; on postback its state comes from the posted form.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlChkCurentIPList() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            ChkCurentIPList = __ctrl
            ' HtmlInputCheckBox already renders as a checkbox; this attribute sets the same type
            ' again.
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ' -webkit-baseline-middle is a WebKit-only value. Other engines drop the declaration
            ' and use the default vertical alignment.
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: -webkit-baseline-middle;")
            __ctrl.ID = "ChkCurentIPList"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPrPtId, the second filter checkbox. It has the same inline style as
        ''' ChkCurentIPList and also starts unchecked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPrPtId() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPrPtId = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: -webkit-baseline-middle;")
            __ctrl.ID = "chkPrPtId"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Search button, the only ASP.NET web-control button in the search panel. The
        ''' first AsyncPostBackTrigger names it by ID, and the button is also inside UpdatePanel1's
        ''' template, so its postback is sent asynchronously instead of reloading the page.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnPatientSearch() As Button
            Dim __ctrl As Button = New Button()
            btnPatientSearch = __ctrl
            ' The stylesheet theme skin is applied first. The ID, CssClass, text and other values
            ' set on the following lines then override anything the skin sets for a Button.
            __ctrl.ApplyStyleSheetSkin(Me)
            ' This ID must match the ControlID in __BuildControl__control105. If one is renamed
            ' without the other, the trigger names a control that cannot be found when the panel
            ' registers its triggers.
            __ctrl.ID = "btnPatientSearch"
            ' The "[Alt+R]" in the button text only describes this key. The two must be changed
            ' together or the label will name the wrong key.
            __ctrl.AccessKey = "R"
            ' CssClass renders as the class attribute. NewButton is the same class that the plain
            ' HTML buttons on this page set through SetAttribute.
            __ctrl.CssClass = "NewButton"
            __ctrl.Text = "Search[Alt+R]"
            __ctrl.ToolTip = "Click for Search"
            ' Submit behaviour renders type="submit", which posts the form natively instead of
            ' calling __doPostBack. Inside the UpdatePanel the submit is intercepted and sent as
            ' an asynchronous postback.
            __ctrl.UseSubmitBehavior = True
            ' HTML attribute names are not case-sensitive, so "Style" works as style. The line
            ' break inside the value is just whitespace between CSS declarations and does not
            ' change them.
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px;" & vbCrLf & "                                height: 30px;")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Clear button as a plain HTML input, not a web control. The second
        ''' AsyncPostBackTrigger names it, with ServerClick as the event.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClear() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            btnClear = __ctrl
            ' A type="button" input never submits the form by itself. It only causes a postback if
            ' a ServerClick handler is attached, which makes the control render a postback script.
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ' This ID has to stay in step with the ControlID in __BuildControl__control106, or
            ' that trigger cannot find its control.
            __ctrl.ID = "btnClear"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;" & vbCrLf & "                                height: 30px; left: 5px; margin-right: 5px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Click for Clear")
            ' The "[Alt+C]" in Value only describes this access key, so both must change together.
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "C")
            ' For an input button, Value is the caption the user sees on the button.
            __ctrl.Value = "Clear[Alt+C]"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Close button at the end of the search panel's button row. As a type="button"
        ''' input, it does not submit the form by itself.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnCloseDialog() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            btnCloseDialog = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnCloseDialog"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            __ctrl.Value = "Close[Alt+O]"
            ' The "[Alt+O]" in Value only describes this access key, so both must change together.
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "O")
            ' The leading space in the style value is ignored, so the button gets only a 30-pixel
            ' height and no fixed width, unlike Search and Clear.
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", " height: 30px;")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the search panel. Filter inputs are added in on-screen order, followed by the two
        ''' checkboxes and the Search, Clear and Close buttons. Controls render in the order they
        ''' are appended, so moving a call moves the control on the page.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlPatientSearch() As HtmlGenericControl
            ' Children are added through IParserAccessor, the same path the page parser uses.
            ' Fixed literals and server controls therefore end up in Controls in exactly the order
            ' of the calls below.
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            PatientSearch = __ctrl
            ' A control created inside a template gets the page as TemplateControl, so relative
            ' paths and data-binding calls resolve against this page.
            __ctrl.TemplateControl = Me
            __ctrl.ID = "PatientSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "color: #000; height: 100%; width: 100%;" & vbCrLf & "                    box-sizing: border-box; padding: 8px; margin-top: -20px;")
            Dim __parser As IParserAccessor = __ctrl
            ' DivLeftSelection and the wrapping divs are plain markup, not server controls. Server
            ' code cannot reach them; only client script can, by id.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div id=""DivLeftSelection"" class=""LGBorder"" style=""width: 100%; margin-top: 14px;" & vbCrLf & "                        background-color: rgba(133, 133, 133, 0.04); height: 100%;"">" & vbCrLf & "                        "))
            ' hidHeight is the first control in the filter area. As a hidden input, its value is
            ' posted with every postback, including asynchronous ones from inside the panel.
            __parser.AddParsedSubObject(__BuildControlhidHeight())
            ' Each label and its wrapping div is a fixed literal built from strings in this
            ' method. Some stretches between controls come from the string resource instead. Both
            ' kinds are plain text and render where they are added.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div class=""input_div marginp"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Patient ID</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControltxtPid())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Patient Name</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControltxtPatientName())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Admitted Date From" & vbCrLf & "                            </p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControltxtFrmVisit())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Mobile</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControltxtMobileNumber())
            ' The two numbers are an offset and a length into the page's string resource, and True
            ' marks the text as ASCII. Each pair must cover exactly the markup between its
            ' neighbouring controls, and all pairs depend on the resource read in the constructor.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 277, True))
            __parser.AddParsedSubObject(__BuildControlcmbSalutation())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Patient Type</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControlcmbPatientType())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Admitted Date To</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControltxtToVisit())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Speciality</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControlcmbSpeciality())
            ' This pair starts where the previous resource literal ended: 0 plus 277 gives 277.
            ' Changing any length without moving every later offset would cut into or skip the
            ' neighbouring markup.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(277, 274, True))
            __parser.AddParsedSubObject(__BuildControltxtAddress())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Doctor</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControlcmbDoctor())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Region</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControlcmbRegion())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Organisation</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControlcmbOrganization())
            ' 277 plus 274 gives 551, the offset here. This literal runs for 282, so the next one
            ' starts at 833.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(551, 282, True))
            __parser.AddParsedSubObject(__BuildControlCmbNs())
            ' The Ref.Hospital block carries the marginp class, like the Patient ID block, which
            ' starts a new row of inputs in the layout.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        " & vbCrLf & "                     " & vbCrLf & "                           <div class=""input_div marginp"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Ref.Hospital</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControlcmbRefHospital())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & vbCrLf & "                         <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Ref.Doctor</p>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControlcmbRefDcotor())
            ' 551 plus 282 gives 833. This piece sits between the Ref.Doctor list and
            ' ChkCurentIPList and runs to 1200.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(833, 367, True))
            __parser.AddParsedSubObject(__BuildControlChkCurentIPList())
            ' 833 plus 367 gives 1200. This piece separates the two filter checkboxes.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1200, 383, True))
            __parser.AddParsedSubObject(__BuildControlchkPrPtId())
            ' 1200 plus 383 gives 1583. This piece comes before the Search button and runs to
            ' 1970.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1583, 387, True))
            __parser.AddParsedSubObject(__BuildControlbtnPatientSearch())
            ' The whitespace literals between the buttons are rendered text. Between inline
            ' elements they show as a small gap, so removing them changes the spacing between the
            ' buttons.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControlbtnClear())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __parser.AddParsedSubObject(__BuildControlbtnCloseDialog())
            ' 1583 plus 387 gives 1970. This closing piece runs for 270 and ends at 2240, the
            ' offset where __BuildControl__control3 picks up the resource.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1970, 270, True))
            Return __ctrl
        End Function

        ''' <summary>
        ''' Applied to grdPatients.RowStyle. Only the height of data rows is set; the header and the
        ''' pager keep their default heights.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As TableItemStyle)
            ' Row height is 25 pixels, 5 less than the hidden grid's 30.
            __ctrl.Height = New Unit(25.0R, UnitType.Pixel)
        End Sub

        ''' <summary>
        ''' Pager setup for grdPatients. __BuildControl__control110 applies the same values to
        ''' grddummypsearch, so both grids show the same pager links.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As PagerSettings)
            ' NumericFirstLast shows numbered page links with First and Last links at the ends.
            ' Links appear in groups of the default PageButtonCount, 10, so 25 pages show 1 to 10
            ' before moving on.
            __ctrl.Mode = PagerButtons.NumericFirstLast
            ' First and Last are the captions of the links to the first and the last page, which
            ' NumericFirstLast adds at each end of the numbered links.
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        ''' <summary>
        ''' The pager row gets the CSS class pgr; everything else about its look comes from the
        ''' stylesheet.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        ''' <summary>
        ''' Builds the literal for one Sl# cell. The template's build method runs once per row, so
        ''' each row gets its own literal.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As DataBoundLiteralControl
            ' Two static strings and one bound slot. The output is static string 0, then the bound
            ' value, then static string 1, so row 3 renders as line break and spaces, "3", line
            ' break and spaces.
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ' With TemplateControl set to the page, binding for this literal runs in the page's
            ' context, where the data item of the row being bound can be reached.
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                    ")
            ' The DataBinding handler fills bound slot 0 when the row binds. Until then the slot
            ' is empty and the literal renders only its two static strings.
            AddHandler __ctrl.DataBinding, AddressOf __DataBind__control10
            Return __ctrl
        End Function

        ''' <summary>
        ''' Runs once for each row as the row binds; sender is that row's literal.
        ''' </summary>
        Public Sub __DataBind__control10(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            ' BindingContainer is the nearest ancestor that implements IDataItemContainer, here
            ' the GridViewRow holding the cell. The cast throws if that ancestor does not
            ' implement the interface.
            Dim Container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            ' The serial number is the row's place in the whole data source, not within the current
            ' page: with PageSize 10 the first row of page 3 shows 21. Mono's GridView gives
            ' DataItemIndex within the page, so the place is read from the row's table.
            Dim rowView As DataRowView = CType(Container.DataItem, DataRowView)
            ' The cast to DataRowView throws InvalidCastException when the grid is bound to
            ' something other than a DataTable or DataView, such as a list of objects. IndexOf
            ' searches Rows and gives the row's place in the table, not in a sorted view. In a
            ' view sorted in reverse over 25 rows, the first row shown gets 25.
            target.SetDataBoundString(0, Convert.ToString(rowView.Row.Table.Rows.IndexOf(rowView.Row) + 1, CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Item template build method for the Sl# column. The row's cell is passed in as the
        ''' container, and the literal becomes its only child.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = __BuildControl__control10()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
        End Sub

        ''' <summary>
        ''' Builds the Sl# column. It has no DataField; the number comes entirely from the literal's
        ''' binding handler.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            ' Passing Nothing as the extractor makes the template one-way. Values inside it are
            ' never collected back through two-way Bind.
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control9), Nothing)
            __ctrl.HeaderText = "Sl#"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Sets the same left alignment that __BuildControl__control11 already assigns directly, so
        ''' calling it afterwards leaves the value unchanged.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Patient ID column from pt_no. A BoundField HTML-encodes its text by default,
        ''' so a character such as &lt; in the value shows as text instead of markup.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "pt_no"
            __ctrl.HeaderText = "Patient ID"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control12(__ctrl.HeaderStyle)
            __BuildControl__control13(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Label for one Name cell. A new Label is made for each row, which makes its ID
        ''' repeat once per row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            ' The skin is applied first and the ID and binding handler are set after it, so the
            ' skin cannot overwrite them. With no stylesheet theme set, this call changes nothing.
            __ctrl.ApplyStyleSheetSkin(Me)
            ' The same ID repeats in every row. Each GridViewRow is a naming container, so
            ' rendered ids stay unique by carrying the row's prefix.
            __ctrl.ID = "PTC_PTNAME"
            AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control16
            Return __ctrl
        End Function

        ''' <summary>
        ''' Runs as each row binds. Text is replaced on every bind, so a later DataBind shows the
        ''' new data item's name.
        ''' </summary>
        Public Sub __DataBinding__control16(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            ' Eval reads the current data item through the page's data-binding context, so it only
            ' works while a row is binding. If the row's data item has no PatientName column or
            ' property, DataBinder throws.
            dataBindingExpressionBuilderTarget.Text = Convert.ToString(Eval("PatientName"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Name template: a whitespace literal, the Label, and another whitespace literal. The
        ''' literals only carry the markup's indentation.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl1 As Label = __BuildControl__control16()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control17(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Only the data cells get the PInfoTd class. The matching header style in
        ''' __BuildControl__control17 sets alignment alone.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        ''' <summary>
        ''' Builds the Name column. Header alignment comes from __BuildControl__control17, and cell
        ''' alignment plus PInfoTd come from __BuildControl__control18.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control15), Nothing)
            __ctrl.HeaderText = "Name"
            __BuildControl__control17(__ctrl.HeaderStyle)
            __BuildControl__control18(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Admitted Date column from IPD_DATE. It is the only column in this grid with a
        ''' DataFormatString.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "IPD_DATE"
            __ctrl.HeaderText = "Admitted Date"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            ' The format is applied under the current culture, and "/" in a custom date format
            ' means that culture's date separator. A culture using "-" therefore shows dd-MM-yyyy.
            ' A column holding a string instead of a date is shown as it stands.
            __ctrl.DataFormatString = "{0:dd/MM/yyyy}"
            __BuildControl__control20(__ctrl.HeaderStyle)
            __BuildControl__control21(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control24(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Gender column from PTC_SEX. The stored value is shown as it is, with no
        ''' mapping to other text.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PTC_SEX"
            __ctrl.HeaderText = "Gender"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control23(__ctrl.HeaderStyle)
            __BuildControl__control24(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Age column. No format string is set, so the value shows in its default text
        ''' form under the current culture.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Age"
            __ctrl.HeaderText = "Age"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control26(__ctrl.HeaderStyle)
            __BuildControl__control27(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control29(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the IP No column from IP_NO, left-aligned like the other bound columns.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "IP_NO"
            __ctrl.HeaderText = "IP No"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control29(__ctrl.HeaderStyle)
            __BuildControl__control30(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control32(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            ' difdays comes from the data source as is. No format string is set, so it shows in
            ' the value's default text form.
            __ctrl.DataField = "difdays"
            __ctrl.HeaderText = "Admitted Days#"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control32(__ctrl.HeaderStyle)
            __BuildControl__control33(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As BoundField
            ' Reason has no header or item style, so it uses the grid's defaults instead of the
            ' left alignment the other columns set.
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Reason"
            __ctrl.HeaderText = "Admission Reason"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Discharge Date column. HeaderText is set after HeaderStyle here, unlike the
        ''' other columns, but the order of these assignments does not change the result.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            ' No format string is set, so a date value shows in the current culture's default date
            ' and time form, time part included.
            __ctrl.DataField = "DischargeDate"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.HeaderText = "Discharge Date"
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control36(__ctrl.HeaderStyle)
            __BuildControl__control37(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Label for one Doctor Name cell, one per row, in the same shape as the Name
        ''' label.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "DoctorName"
            AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control40
            Return __ctrl
        End Function

        ''' <summary>
        ''' Runs per row. "Dr. " is always prepended, so a value that already starts with it shows
        ''' the prefix twice, for example "Dr. Dr. X".
        ''' </summary>
        Public Sub __DataBinding__control40(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            ' VB's & treats DBNull as an empty string when the other operand is a string. A row
            ' with no doctor therefore shows "Dr. " with nothing after it.
            dataBindingExpressionBuilderTarget.Text = Convert.ToString("Dr. " & Eval("DoctorName"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Doctor Name template, with the same literal, Label, literal layout as the Name template.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl1 As Label = __BuildControl__control40()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control42(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        ''' <summary>
        ''' Builds the Doctor Name column. Its cells get PInfoTd, like the Name, Policy Period and
        ''' Address cells.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control39), Nothing)
            __ctrl.HeaderText = "Doctor Name"
            __BuildControl__control41(__ctrl.HeaderStyle)
            __BuildControl__control42(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control44(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Phone column from PTC_LOPHONE. It starts hidden and only appears if server
        ''' code sets Visible to True before rendering.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PTC_LOPHONE"
            __ctrl.HeaderText = "Phone"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            ' A field with Visible False renders no header or data cell, so the column is absent
            ' from the HTML table. Showing it takes a server round trip that sets Visible to True
            ' before rendering.
            __ctrl.Visible = False
            __BuildControl__control44(__ctrl.HeaderStyle)
            __BuildControl__control45(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control47(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control48(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Mobile column from PTC_MOBILE. Like Phone, it starts hidden.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PTC_MOBILE"
            __ctrl.HeaderText = "Mobile"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control47(__ctrl.HeaderStyle)
            __BuildControl__control48(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control50(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control51(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Employee ID column from EmployeeID. It starts hidden; the other grid labels
        ''' the same field "EmployeeID".
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "EmployeeID"
            __ctrl.HeaderText = "Employee ID"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control50(__ctrl.HeaderStyle)
            __BuildControl__control51(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control53(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control54(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Policy# column from policyno. It starts hidden, while the Policy Period
        ''' column after it starts visible.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "policyno"
            __ctrl.HeaderText = "Policy#"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control53(__ctrl.HeaderStyle)
            __BuildControl__control54(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Label for one Policy Period cell, made once per row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblPolicyfromdate"
            AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control57
            Return __ctrl
        End Function

        ''' <summary>
        ''' Runs per row and reads only pfromdate. No other field appears in the cell.
        ''' </summary>
        Public Sub __DataBinding__control57(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            ' Convert.ToString with CurrentCulture formats a date value in the culture's default
            ' form. DBNull converts to an empty string.
            dataBindingExpressionBuilderTarget.Text = Convert.ToString(Eval("pfromdate"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Policy Period template: whitespace literal, Label, whitespace literal.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control56(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl1 As Label = __BuildControl__control57()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control58(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control59(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        ''' <summary>
        ''' Builds the Policy Period column. Unlike Policy#, it does not set Visible to False, so it
        ''' shows from the first render.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            ' Policy Period binds only pfromdate into its label, so the cell shows the from-date
            ' as text in the current culture.
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control56), Nothing)
            __ctrl.HeaderText = "Policy Period"
            __BuildControl__control58(__ctrl.HeaderStyle)
            __BuildControl__control59(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control61(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control62(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Occupation column, hidden at first render.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Occupation"
            __ctrl.HeaderText = "Occupation"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control61(__ctrl.HeaderStyle)
            __BuildControl__control62(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control64(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Insurance column from insurance, hidden at first render.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "insurance"
            __ctrl.HeaderText = "Insurance"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control64(__ctrl.HeaderStyle)
            __BuildControl__control65(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control67(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control68(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the NS column from ns. It is visible and left-aligned.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "ns"
            __ctrl.HeaderText = "NS"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control67(__ctrl.HeaderStyle)
            __BuildControl__control68(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control70(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control71(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Bed column from BedNo.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "BedNo"
            __ctrl.HeaderText = "Bed"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control70(__ctrl.HeaderStyle)
            __BuildControl__control71(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control73(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control74(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Patient Type column from PTC_DESC.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PTC_DESC"
            __ctrl.HeaderText = "Patient Type"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control73(__ctrl.HeaderStyle)
            __BuildControl__control74(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control76(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control77(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Region column from RGC_DESC.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "RGC_DESC"
            __ctrl.HeaderText = "Region"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control76(__ctrl.HeaderStyle)
            __BuildControl__control77(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control79(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control80(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Speciality column from SPC_DESC.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "SPC_DESC"
            __ctrl.HeaderText = "Speciality"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control79(__ctrl.HeaderStyle)
            __BuildControl__control80(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the literal for one Address cell; each row gets its own.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control83() As DataBoundLiteralControl
            ' The address is wrapped as "<label>" + bound value + "</label>", with the surrounding
            ' whitespace kept in the static strings.
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                <label>")
            __ctrl.SetStaticString(1, "</label>" & vbCrLf & "                                ")
            AddHandler __ctrl.DataBinding, AddressOf __DataBind__control83
            Return __ctrl
        End Function

        ''' <summary>
        ''' Runs per row and places the trimmed address in bound slot 0, between the opening and
        ''' closing label tags held in the static strings.
        ''' </summary>
        Public Sub __DataBind__control83(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            ' Whitespace is trimmed first, then trailing commas. For example, "12 Main St, Town, ,
            ' " becomes "12 Main St, Town, ," after Trim and "12 Main St, Town, " after TrimEnd.
            ' The space left between the last two commas stays. A DBNull column gives "" through
            ' ToString, but a Nothing value would throw at .ToString().
            target.SetDataBoundString(0, Convert.ToString(Eval("PtLocalAddress").ToString().Trim().TrimEnd(New Char() {","c}), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Address template build method. The literal is the cell's only child.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control82(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = __BuildControl__control83()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control84(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control85(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        ''' <summary>
        ''' Builds the Address column of grdPatients, the only column that trims its value before
        ''' showing it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control81() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            ' The address template keeps the PInfoTd class on its cells, as do Name, Doctor Name
            ' and Policy Period.
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control82), Nothing)
            __ctrl.HeaderText = "Address"
            __BuildControl__control84(__ctrl.HeaderStyle)
            __BuildControl__control85(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control87(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control88(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Organisation column from ORC_DESC.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "ORC_DESC"
            __ctrl.HeaderText = "Organisation"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control87(__ctrl.HeaderStyle)
            __BuildControl__control88(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control90(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control91(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Bystander Bed column from ByStanderBed.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control89() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "ByStanderBed"
            __ctrl.HeaderText = "Bystander Bed"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control90(__ctrl.HeaderStyle)
            __BuildControl__control91(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control93(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control94(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Bystander RoomType column from BystanderRoom.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control92() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "BystanderRoom"
            __ctrl.HeaderText = "Bystander RoomType"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control93(__ctrl.HeaderStyle)
            __BuildControl__control94(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control96(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control97(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the TPA column from TPA_NAME, hidden at first render in this grid.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control95() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "TPA_NAME"
            __ctrl.HeaderText = "TPA"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control96(__ctrl.HeaderStyle)
            __BuildControl__control97(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control99(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control100(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Ref.Hospital column from RHC_DESC.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control98() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "RHC_DESC"
            __ctrl.HeaderText = "Ref.Hospital"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control99(__ctrl.HeaderStyle)
            __BuildControl__control100(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control102(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control103(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Builds the Ref.Doctor column from REFDOCNAME, the last column of grdPatients.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control101() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "REFDOCNAME"
            __ctrl.HeaderText = "Ref.Doctor"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control102(__ctrl.HeaderStyle)
            __BuildControl__control103(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As DataControlFieldCollection)
            ' Columns are added in this order, so their indexes in grdPatients.Columns follow it.
            ' 0 is Sl#, 1 Patient ID, 2 Name, 3 Admitted Date, 4 Gender, 5 Age, 6 IP No, 7
            ' Admitted Days#, 8 Admission Reason, 9 Discharge Date, 10 Doctor Name, 11 Phone, 12
            ' Mobile, 13 Employee ID, 14 Policy#, 15 Policy Period, 16 Occupation, 17 Insurance,
            ' 18 NS, 19 Bed, 20 Patient Type, 21 Region, 22 Speciality, 23 Address, 24
            ' Organisation, 25 Bystander Bed, 26 Bystander RoomType, 27 TPA, 28 Ref.Hospital, 29
            ' Ref.Doctor. Inserting a column shifts every index after it.
            __ctrl.Add(__BuildControl__control8())
            __ctrl.Add(__BuildControl__control11())
            __ctrl.Add(__BuildControl__control14())
            __ctrl.Add(__BuildControl__control19())
            __ctrl.Add(__BuildControl__control22())
            __ctrl.Add(__BuildControl__control25())
            __ctrl.Add(__BuildControl__control28())
            __ctrl.Add(__BuildControl__control31())
            __ctrl.Add(__BuildControl__control34())
            __ctrl.Add(__BuildControl__control35())
            __ctrl.Add(__BuildControl__control38())
            __ctrl.Add(__BuildControl__control43())
            __ctrl.Add(__BuildControl__control46())
            __ctrl.Add(__BuildControl__control49())
            __ctrl.Add(__BuildControl__control52())
            __ctrl.Add(__BuildControl__control55())
            __ctrl.Add(__BuildControl__control60())
            __ctrl.Add(__BuildControl__control63())
            __ctrl.Add(__BuildControl__control66())
            __ctrl.Add(__BuildControl__control69())
            __ctrl.Add(__BuildControl__control72())
            __ctrl.Add(__BuildControl__control75())
            __ctrl.Add(__BuildControl__control78())
            __ctrl.Add(__BuildControl__control81())
            __ctrl.Add(__BuildControl__control86())
            __ctrl.Add(__BuildControl__control89())
            __ctrl.Add(__BuildControl__control92())
            __ctrl.Add(__BuildControl__control95())
            __ctrl.Add(__BuildControl__control98())
            __ctrl.Add(__BuildControl__control101())
        End Sub

        ''' <summary>
        ''' Builds the main result grid. It sits inside SearchListDiv, which belongs to
        ''' UpdatePanel1's template, so it is re-rendered by each asynchronous postback from the
        ''' panel.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlgrdPatients() As GridView
            Dim __ctrl As GridView = New GridView()
            grdPatients = __ctrl
            ' The skin is applied before the properties below, so each explicit grid setting here
            ' overrides the stylesheet theme.
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "grdPatients"
            ' grdPatients carries the extra class grdPatient, which grddummypsearch does not. CSS
            ' or script selecting on that class affects only this grid.
            __ctrl.CssClass = "CommonTable dataTable grdPatient"
            ' No border, no cell spacing and 4 pixels of padding are rendered on the table. The
            ' padding applies to every cell, header and pager included.
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.CellSpacing = 0
            __ctrl.CellPadding = 4
            ' Paging splits rows into pages of PageSize. Twenty-five rows give pages of 10, 10 and
            ' 5, and a data source with zero rows shows no data rows and no pager.
            __ctrl.AllowPaging = True
            ' Only the 30 fields added in __BuildControl__control7 appear. Extra columns in the
            ' data source are ignored, and a DataField name missing from the data source makes
            ' binding throw.
            __ctrl.AutoGenerateColumns = False
            ' Ten rows per page. The pager appears only when the data source holds more than ten
            ' rows.
            __ctrl.PageSize = 10
            ' With GridLines None, no cell rules are drawn by the table itself; any lines seen
            ' come from the CSS classes.
            __ctrl.GridLines = GridLines.None
            ' The width is 100 percent of divPatientGrid, which is itself 99 percent of
            ' SearchListDiv.
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            ' Only RowStyle is set here. Alternating rows use the same height because
            ' AlternatingRowStyle is merged over RowStyle, and this grid leaves it empty.
            __BuildControl__control4(__ctrl.RowStyle)
            ' Pager settings, pager style and columns only set properties, so the order of these
            ' three calls does not change the grid that is built.
            __BuildControl__control5(__ctrl.PagerSettings)
            __BuildControl__control6(__ctrl.PagerStyle)
            __BuildControl__control7(__ctrl.Columns)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the result area below the search panel. Its inner divPatientGrid wrapper is plain
        ''' markup, and the grid is the only server control inside it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlSearchListDiv() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            SearchListDiv = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "SearchListDiv"
            ' The list area takes 93% of its parent's height, so it only has a defined height
            ' while every ancestor has one.
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 93%; margin: 0px; padding: 0px;" & vbCrLf & "                    box-sizing: border-box;")
            Dim __parser As IParserAccessor = __ctrl
            ' divPatientGrid scrolls sideways and clips vertically. With many visible columns the
            ' grid widens and the user scrolls across instead of the page growing.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div id=""divPatientGrid"" style=""box-sizing: border-box; width: 99%; padding: 0px;" & vbCrLf & "                        margin: 0px; left: 10px; overflow-x: auto; overflow-y: hidden;"">" & vbCrLf & "                        "))
            __parser.AddParsedSubObject(__BuildControlgrdPatients())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds btnClose, a div floated right that holds a close image. An HtmlGenericControl has
        ''' no server click event, so anything it does on click has to come from client script.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClose() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            btnClose = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "float: right;")
            __ctrl.ID = "btnClose"
            Dim __parser As IParserAccessor = __ctrl
            ' The image path is plain markup that the server does not rebase. The browser resolves
            ' it against the page URL, so from /FrontDesk/IPSearch.aspx it loads /Img/boxclose.png
            ' under the application root.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <img src=""../Img/boxclose.png"">" & vbCrLf & "                        "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the first of the 29 checkboxes in the checkbox list. 21 of them start checked.
        ''' chkPtPhone, chkPtMob, chkPtPolicy, chkPtEmpId, chkPtPcPerio, chkPtOccu, chkPtInsu and
        ''' chkPtTpa start unchecked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPid() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPid = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ' The ID is what sets this box apart: server code reaches it through chkPid, and
            ' script through its rendered client id.
            __ctrl.ID = "chkPid"
            __ctrl.Name = "chkPid"
            ' Every column-visibility box uses tabindex 20. Among equal tabindex values, tab order
            ' follows document order, so these boxes are tabbed through in the order they are
            ' added in __BuildControl__control3.
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            ' Checked only sets the state for the first render. On postback the posted form
            ' decides: an unchecked box sends nothing and the control reads that as unchecked, so
            ' a box the user cleared stays cleared.
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtName, which starts checked. It uses the same tabindex 20 as the other boxes.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtName() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtName = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkPtName"
            __ctrl.Name = "chkPtName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtGender, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtGender() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtGender = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkPtGender"
            __ctrl.Name = "chkPtGender"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtAge, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtAge() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtAge = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkPtAge"
            __ctrl.Name = "chkPtAge"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkIpno, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkIpno() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkIpno = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkIpno"
            __ctrl.Name = "chkIpno"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtAdDate, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtAdDate() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtAdDate = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkPtAdDate"
            __ctrl.Name = "chkPtAdDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtDoctor, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtDoctor() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtDoctor = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkPtDoctor"
            __ctrl.Name = "chkPtDoctor"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtPhone, one of the eight boxes that start unchecked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtPhone() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtPhone = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkPtPhone"
            __ctrl.Name = "chkPtPhone"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            ' No Checked is set, so this box starts unchecked.
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtMob. It sets no Checked, so like chkPtPhone it starts unchecked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtMob() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtMob = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkPtMob"
            __ctrl.Name = "chkPtMob"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtDisDate, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtDisDate() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtDisDate = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkPtDisDate"
            __ctrl.Name = "chkPtDisDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtPolicy, which starts unchecked because Checked is never set.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtPolicy() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtPolicy = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkPtPolicy"
            __ctrl.Name = "chkPtPolicy"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtEmpId, which starts unchecked. Here tabindex is set before the ID, and that
        ''' order has no effect on the output.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtEmpId() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtEmpId = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkPtEmpId"
            __ctrl.Name = "chkPtEmpId"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtPcPerio, which starts unchecked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtPcPerio() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtPcPerio = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkPtPcPerio"
            __ctrl.Name = "chkPtPcPerio"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtOccu, which starts unchecked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtOccu() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtOccu = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkPtOccu"
            __ctrl.Name = "chkPtOccu"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtInsu, which starts unchecked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtInsu() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtInsu = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkPtInsu"
            __ctrl.Name = "chkPtInsu"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtTpa, the last of the eight boxes that start unchecked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtTpa() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtTpa = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkPtTpa"
            __ctrl.Name = "chkPtTpa"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtAdmDate, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtAdmDate() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtAdmDate = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkPtAdmDate"
            __ctrl.Name = "chkPtAdmDate"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtWard, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtWard() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtWard = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkPtWard"
            __ctrl.Name = "chkPtWard"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkReason, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkReason() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkReason = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkReason"
            __ctrl.Name = "chkReason"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtBed, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtBed() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtBed = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkPtBed"
            __ctrl.Name = "chkPtBed"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkPtType, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkPtType() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkPtType = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkPtType"
            __ctrl.Name = "chkPtType"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkregion, which starts checked. The field and ID are all lower case, and lookups
        ''' must match that.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkregion() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkregion = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkregion"
            __ctrl.Name = "chkregion"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkSpeciality, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkSpeciality() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkSpeciality = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkSpeciality"
            __ctrl.Name = "chkSpeciality"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkAddress, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkAddress() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkAddress = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkAddress"
            __ctrl.Name = "chkAddress"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chKOrganization, which starts checked. The capital K is part of the ID.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchKOrganization() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chKOrganization = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chKOrganization"
            __ctrl.Name = "chKOrganization"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds Chkbystanderbed, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlChkbystanderbed() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            Chkbystanderbed = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "Chkbystanderbed"
            ' Name on this box has no effect on the posted name, which comes from UniqueID. The
            ' box is told apart from the others by its ID.
            __ctrl.Name = "chKOrganization"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds Chkbystanderroom, which starts checked. It gets the same Name value as the box
        ''' before it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlChkbystanderroom() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            Chkbystanderroom = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "Chkbystanderroom"
            __ctrl.Name = "chKOrganization"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkRefHospital, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkRefHospital() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkRefHospital = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkRefHospital"
            __ctrl.Name = "chkRefHospital"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds chkRefDoctor, the last box in the list, which starts checked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkRefDoctor() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkRefDoctor = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            __ctrl.ID = "chkRefDoctor"
            __ctrl.Name = "chkRefDoctor"
            __ctrl.Checked = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the OK button at the end of the checkbox list. An HtmlButton renders a button
        ''' element, and its content comes from its child controls.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnOK() As HtmlButton
            Dim __ctrl As HtmlButton = New HtmlButton()
            btnOK = __ctrl
            __ctrl.ID = "btnOK"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ' A type="submit" button inside the UpdatePanel submits the form, and the panel turns
            ' that into an asynchronous postback.
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            ' With absolute positioning, right and top are measured from the nearest positioned
            ' ancestor. Which element that is depends on the surrounding markup and CSS.
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "position: absolute;" & vbCrLf & "                                    right: 10px; top: 7px; width: 50px;")
            ' The button's text is a child literal. An HtmlButton renders its children between the
            ' tags instead of using a Value.
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    OK" & vbCrLf & "                                "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the ul that holds the OK button in its single li, using the same ftr_btn class as
        ''' btnDiv.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtndivok() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("ul")
            btndivok = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "btndivok"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "ftr_btn")
            ' Visible True is the default. Setting False would remove the list and the OK button
            ' from the output entirely, not just hide them.
            __ctrl.Visible = True
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <li>" & vbCrLf & "                                "))
            __parser.AddParsedSubObject(__BuildControlbtnOK())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </li>" & vbCrLf & "                        "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' Content template of UpdatePanel1. It adds, in this order, the search panel, the result
        ''' area, the close div, the checkbox list and the OK button list. The template builder
        ''' calls it once with the panel's content container.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            __parser.AddParsedSubObject(__BuildControlPatientSearch())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            __parser.AddParsedSubObject(__BuildControlSearchListDiv())
            ' The offset and length select the markup between the result list and the close image,
            ' which must stay with the checkbox list that follows.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2240, 579, True))
            __parser.AddParsedSubObject(__BuildControlbtnClose())
            ' 2240 plus 579 gives 2819. From here each resource piece sits between two
            ' neighbouring checkboxes, and each starts where the previous one ended.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2819, 294, True))
            __parser.AddParsedSubObject(__BuildControlchkPid())
            ' 2819 plus 294 gives 3113. The same chaining runs through every pair down to 11292.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3113, 282, True))
            __parser.AddParsedSubObject(__BuildControlchkPtName())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3395, 287, True))
            __parser.AddParsedSubObject(__BuildControlchkPtGender())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3682, 283, True))
            __parser.AddParsedSubObject(__BuildControlchkPtAge())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3965, 277, True))
            __parser.AddParsedSubObject(__BuildControlchkIpno())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4242, 280, True))
            __parser.AddParsedSubObject(__BuildControlchkPtAdDate())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4522, 290, True))
            __parser.AddParsedSubObject(__BuildControlchkPtDoctor())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4812, 283, True))
            __parser.AddParsedSubObject(__BuildControlchkPtPhone())
            ' 4812 plus 283 gives 5095. This piece is longer than most, 342.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5095, 342, True))
            __parser.AddParsedSubObject(__BuildControlchkPtMob())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5437, 280, True))
            __parser.AddParsedSubObject(__BuildControlchkPtDisDate())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5717, 292, True))
            __parser.AddParsedSubObject(__BuildControlchkPtPolicy())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6009, 284, True))
            __parser.AddParsedSubObject(__BuildControlchkPtEmpId())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6293, 287, True))
            __parser.AddParsedSubObject(__BuildControlchkPtPcPerio())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6580, 291, True))
            __parser.AddParsedSubObject(__BuildControlchkPtOccu())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6871, 285, True))
            __parser.AddParsedSubObject(__BuildControlchkPtInsu())
            ' 6871 plus 285 gives 7156. This piece is one of the longer ones, 345.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7156, 345, True))
            __parser.AddParsedSubObject(__BuildControlchkPtTpa())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7501, 277, True))
            __parser.AddParsedSubObject(__BuildControlchkPtAdmDate())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7778, 291, True))
            __parser.AddParsedSubObject(__BuildControlchkPtWard())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8069, 277, True))
            __parser.AddParsedSubObject(__BuildControlchkReason())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8346, 291, True))
            __parser.AddParsedSubObject(__BuildControlchkPtBed())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8637, 277, True))
            __parser.AddParsedSubObject(__BuildControlchkPtType())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8914, 287, True))
            __parser.AddParsedSubObject(__BuildControlchkregion())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9201, 281, True))
            __parser.AddParsedSubObject(__BuildControlchkSpeciality())
            ' 9201 plus 281 gives 9482. This piece, at 350, is the longest between two checkboxes.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9482, 350, True))
            __parser.AddParsedSubObject(__BuildControlchkAddress())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9832, 283, True))
            __parser.AddParsedSubObject(__BuildControlchKOrganization())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10115, 293, True))
            __parser.AddParsedSubObject(__BuildControlChkbystanderbed())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10408, 294, True))
            __parser.AddParsedSubObject(__BuildControlChkbystanderroom())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10702, 297, True))
            __parser.AddParsedSubObject(__BuildControlchkRefHospital())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10999, 293, True))
            __parser.AddParsedSubObject(__BuildControlchkRefDoctor())
            ' The last resource literal closes the checkbox list markup before the OK button list.
            ' Its offset and length must stay in sequence with the one before it.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11292, 383, True))
            __parser.AddParsedSubObject(__BuildControlbtndivok())
            ' Closes two div elements. This method's fixed strings open no div, so the matching
            ' opening tags have to come from the resource pieces added earlier in this method.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        ''' <summary>
        ''' Trigger that links btnPatientSearch's Click to UpdatePanel1.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control105() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            ' ControlID is resolved from the UpdatePanel's naming container. EventName must be an
            ' event the control really has: Click for an ASP.NET Button. A name the control lacks
            ' throws when the panel registers its triggers.
            __ctrl.ControlID = "btnPatientSearch"
            __ctrl.EventName = "Click"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Trigger that links btnClear to UpdatePanel1 through its ServerClick event.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control106() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnClear"
            ' HtmlInputButton has no Click event. ServerClick is its server event, so the trigger
            ' has to name it.
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Adds both triggers to UpdatePanel1's collection, Search first and then Clear. The panel
        ''' checks them when it registers with the ScriptManager.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control104(ByVal __ctrl As UpdatePanelTriggerCollection)
            __ctrl.Add(__BuildControl__control105())
            __ctrl.Add(__BuildControl__control106())
        End Sub

        ''' <summary>
        ''' Builds UpdatePanel1, the only UpdatePanel on the page. Its content comes from
        ''' __BuildControl__control3, and its triggers from __BuildControl__control104.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel1 = __ctrl
            ' The content template holds the search panel, the result grid and the
            ' column-visibility list. UpdateMode is left at its default of Always, so every
            ' asynchronous postback re-renders all of it. Client-side handlers attached to
            ' elements inside the panel are lost at each refresh and must be attached again.
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control3))
            __ctrl.ID = "UpdatePanel1"
            ' The triggers are added after the template is set. Each names its control by ID, so
            ' the order of these two steps does not matter.
            __BuildControl__control104(__ctrl.Triggers)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the column-visibility button. It and the two buttons after it live in divdemmy,
        ''' outside UpdatePanel1, so asynchronous postbacks leave them as first rendered.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnViewColumn() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            btnViewColumn = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnViewColumn"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            __ctrl.Value = "Change Column Visibility"
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Click to Show/Hide Columns")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Export to Excel button. As a type="button" input, it does not submit the form
        ''' by itself.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnExportExcel() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            btnExportExcel = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnExportExcel"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            __ctrl.Value = "Export to Excel"
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Click to Download as Excel")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the Back button. At 70 pixels it is narrower than the other footer buttons.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlimgViewSearch() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            imgViewSearch = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "imgViewSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 70px;")
            __ctrl.Value = "Back"
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Back to Search Screen")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the footer list holding the three buttons, each in its own li. Text-align right
        ''' lines them up at the right edge.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnDiv() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("ul")
            btnDiv = __ctrl
            __ctrl.ID = "btnDiv"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "ftr_btn")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border-top: 0px; text-align: right;" & vbCrLf & "                padding: 8px; background-color: #e4e4e4;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <li>" & vbCrLf & "                    "))
            __parser.AddParsedSubObject(__BuildControlbtnViewColumn())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </li>" & vbCrLf & "                <li>" & vbCrLf & "                    "))
            __parser.AddParsedSubObject(__BuildControlbtnExportExcel())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </li>" & vbCrLf & "                <li>" & vbCrLf & "                    "))
            __parser.AddParsedSubObject(__BuildControlimgViewSearch())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </li>" & vbCrLf & "            "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds divdemmy, a fixed bar placed 23 pixels above the bottom of the window that holds
        ''' the footer buttons.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControldivdemmy() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            divdemmy = __ctrl
            __ctrl.ID = "divdemmy"
            ' display:none only hides the div with CSS. Unlike Visible False, the markup is still
            ' sent, so client script can show it.
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 20px; position: fixed; bottom: 23px;" & vbCrLf & "            text-align: center; width: 100%; display: none;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            __parser.AddParsedSubObject(__BuildControlbtnDiv())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control107(ByVal __ctrl As TableItemStyle)
            ' Rows, alternating rows and header are all 30 pixels in this grid.
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        ''' <summary>
        ''' Alternating rows of grddummypsearch get the same 30-pixel height as the normal rows.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control108(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        ''' <summary>
        ''' The header row of grddummypsearch is also 30 pixels high.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control109(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        ''' <summary>
        ''' Same pager setup as __BuildControl__control5, applied to grddummypsearch.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control110(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        ''' <summary>
        ''' Pager row class pgr, the same as in grdPatients.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control111(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        ''' <summary>
        ''' Sl# literal for grddummypsearch. It matches __BuildControl__control10 except for shorter
        ''' indentation in the static strings.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control115() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                    ")
            __ctrl.SetStaticString(1, vbCrLf & "                ")
            AddHandler __ctrl.DataBinding, AddressOf __DataBind__control115
            Return __ctrl
        End Function

        ''' <summary>
        ''' Runs once per row of grddummypsearch as the row binds.
        ''' </summary>
        Public Sub __DataBind__control115(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            ' Same rule as the main grid: the serial number counts across all pages, so page 2's
            ' first row shows 11.
            Dim rowView As DataRowView = CType(Container.DataItem, DataRowView)
            ' Like the main grid, this needs each data item to be a DataRowView, and it counts
            ' positions in the underlying table, not in a sorted view.
            target.SetDataBoundString(0, Convert.ToString(rowView.Row.Table.Rows.IndexOf(rowView.Row) + 1, CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control114(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = __BuildControl__control115()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control113() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control114), Nothing)
            __ctrl.HeaderText = "Sl#"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control117(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control118(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Admitted Date column of grddummypsearch, at index 1. It uses the same dd/MM/yyyy format
        ''' and current culture as the main grid.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control116() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "IPD_DATE"
            __ctrl.HeaderText = "Admitted Date"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.DataFormatString = "{0:dd/MM/yyyy}"
            __BuildControl__control117(__ctrl.HeaderStyle)
            __BuildControl__control118(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control120(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control121(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Patient ID column of grddummypsearch, at index 2.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control119() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "pt_no"
            __ctrl.HeaderText = "Patient ID"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control120(__ctrl.HeaderStyle)
            __BuildControl__control121(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Name Label for grddummypsearch, one per row, with the same ID as in grdPatients.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control124() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "PTC_PTNAME"
            AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control124
            Return __ctrl
        End Function

        ''' <summary>
        ''' Runs per row of grddummypsearch and sets the label text from PatientName.
        ''' </summary>
        Public Sub __DataBinding__control124(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            ' Throws during row binding if the data item has no PatientName, the same as in
            ' grdPatients.
            dataBindingExpressionBuilderTarget.Text = Convert.ToString(Eval("PatientName"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Name template of grddummypsearch: whitespace literal, Label, whitespace literal.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control123(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl1 As Label = __BuildControl__control124()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control125(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control126(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        ''' <summary>
        ''' Name column of grddummypsearch. Its cells also get PInfoTd.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control122() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control123), Nothing)
            __ctrl.HeaderText = "Name"
            __BuildControl__control125(__ctrl.HeaderStyle)
            __BuildControl__control126(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control128(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control129(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Gender column from PTC_SEX.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control127() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PTC_SEX"
            __ctrl.HeaderText = "Gender"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control128(__ctrl.HeaderStyle)
            __BuildControl__control129(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control131(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control132(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Age column, with no format string.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control130() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Age"
            __ctrl.HeaderText = "Age"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control131(__ctrl.HeaderStyle)
            __BuildControl__control132(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control134(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control135(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' IP No column from IP_NO.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control133() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "IP_NO"
            __ctrl.HeaderText = "IP No"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control134(__ctrl.HeaderStyle)
            __BuildControl__control135(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control137(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control138(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Admitted Days# column from difdays, with no format string.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control136() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "difdays"
            __ctrl.HeaderText = "Admitted Days#"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control137(__ctrl.HeaderStyle)
            __BuildControl__control138(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control139() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            ' Like in grdPatients, Reason sets no alignment and falls back to the grid defaults.
            __ctrl.DataField = "Reason"
            __ctrl.HeaderText = "Admission Reason"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control141(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control142(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Discharge Date column, with no format string, so date values include the time part.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control140() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "DischargeDate"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.HeaderText = "Discharge Date"
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control141(__ctrl.HeaderStyle)
            __BuildControl__control142(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control145() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            ' The ID repeats per row, and per grid, without clashing, because each GridViewRow is
            ' its own naming container.
            __ctrl.ID = "DoctorName"
            AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control145
            Return __ctrl
        End Function

        ''' <summary>
        ''' Runs per row of grddummypsearch and prefixes "Dr. " exactly as in grdPatients.
        ''' </summary>
        Public Sub __DataBinding__control145(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            ' A DBNull DoctorName still shows "Dr. " because & treats DBNull as an empty string
            ' next to a string literal.
            dataBindingExpressionBuilderTarget.Text = Convert.ToString("Dr. " & Eval("DoctorName"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Doctor Name template of grddummypsearch.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control144(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl1 As Label = __BuildControl__control145()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control146(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control147(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        ''' <summary>
        ''' Doctor Name column of grddummypsearch, with PInfoTd on its cells.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control143() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control144), Nothing)
            __ctrl.HeaderText = "Doctor Name"
            __BuildControl__control146(__ctrl.HeaderStyle)
            __BuildControl__control147(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control149(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control150(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Phone column, hidden at first render, as in grdPatients.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control148() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PTC_LOPHONE"
            __ctrl.HeaderText = "Phone"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control149(__ctrl.HeaderStyle)
            __BuildControl__control150(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control152(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control153(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Mobile column, hidden at first render.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control151() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PTC_MOBILE"
            __ctrl.HeaderText = "Mobile"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control152(__ctrl.HeaderStyle)
            __BuildControl__control153(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control155(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control156(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' EmployeeID column, hidden at first render. Its header text has no space, unlike the main
        ''' grid.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control154() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "EmployeeID"
            __ctrl.HeaderText = "EmployeeID"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control155(__ctrl.HeaderStyle)
            __BuildControl__control156(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control158(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control159(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Policy# column, hidden at first render.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control157() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "policyno"
            __ctrl.HeaderText = "Policy#"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control158(__ctrl.HeaderStyle)
            __BuildControl__control159(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Policy Period label for grddummypsearch, one per row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control162() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblPolicyfromdate"
            AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control162
            Return __ctrl
        End Function

        ''' <summary>
        ''' Runs per row. A DBNull pfromdate becomes an empty string, so the cell is empty.
        ''' </summary>
        Public Sub __DataBinding__control162(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataBindingExpressionBuilderTarget As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(dataBindingExpressionBuilderTarget.BindingContainer, IDataItemContainer)
            dataBindingExpressionBuilderTarget.Text = Convert.ToString(Eval("pfromdate"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Policy Period template of grddummypsearch.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control161(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl1 As Label = __BuildControl__control162()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control163(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control164(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        ''' <summary>
        ''' Policy Period column of grddummypsearch, visible at first render.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control160() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control161), Nothing)
            __ctrl.HeaderText = "Policy Period"
            __BuildControl__control163(__ctrl.HeaderStyle)
            __BuildControl__control164(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control166(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control167(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Occupation column, hidden at first render.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control165() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Occupation"
            __ctrl.HeaderText = "Occupation"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control166(__ctrl.HeaderStyle)
            __BuildControl__control167(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control169(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control170(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Insurance column, hidden at first render.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control168() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "insurance"
            __ctrl.HeaderText = "Insurance"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            __BuildControl__control169(__ctrl.HeaderStyle)
            __BuildControl__control170(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control172(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control173(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' NS column from ns.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control171() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "ns"
            __ctrl.HeaderText = "NS"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control172(__ctrl.HeaderStyle)
            __BuildControl__control173(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control175(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control176(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Bed column from BedNo.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control174() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "BedNo"
            __ctrl.HeaderText = "Bed"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control175(__ctrl.HeaderStyle)
            __BuildControl__control176(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control178(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control179(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Patient Type column from PTC_DESC.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control177() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PTC_DESC"
            __ctrl.HeaderText = "Patient Type"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control178(__ctrl.HeaderStyle)
            __BuildControl__control179(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control181(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control182(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Region column from RGC_DESC.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control180() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "RGC_DESC"
            __ctrl.HeaderText = "Region"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control181(__ctrl.HeaderStyle)
            __BuildControl__control182(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control184(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control185(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Speciality column from SPC_DESC.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control183() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "SPC_DESC"
            __ctrl.HeaderText = "Speciality"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control184(__ctrl.HeaderStyle)
            __BuildControl__control185(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control187(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control188(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control186() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            ' In this grid Address is a plain BoundField. Trailing commas and surrounding spaces
            ' are kept, unlike the template column in grdPatients.
            __ctrl.DataField = "PtLocalAddress"
            __ctrl.HeaderText = "Address"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control187(__ctrl.HeaderStyle)
            __BuildControl__control188(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control190(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control191(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Organisation column from ORC_DESC.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control189() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "ORC_DESC"
            __ctrl.HeaderText = "Organisation"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control190(__ctrl.HeaderStyle)
            __BuildControl__control191(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control193(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control194(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Bystander bed column. Here the header reads "ByStander Bed", with a capital S.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control192() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "ByStanderBed"
            __ctrl.HeaderText = "ByStander Bed"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control193(__ctrl.HeaderStyle)
            __BuildControl__control194(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control196(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control197(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Bystander room column. Here the header reads "ByStander RoomType".
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control195() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "BystanderRoom"
            __ctrl.HeaderText = "ByStander RoomType"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control196(__ctrl.HeaderStyle)
            __BuildControl__control197(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control199(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control200(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control198() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "TPA_NAME"
            __ctrl.HeaderText = "TPA"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            ' TPA is visible by default here but hidden in grdPatients. The EmployeeID header text
            ' also differs from "Employee ID" in the main grid.
            __BuildControl__control199(__ctrl.HeaderStyle)
            __BuildControl__control200(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control202(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control203(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Ref.Hospital column from RHC_DESC.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control201() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "RHC_DESC"
            __ctrl.HeaderText = "Ref.Hospital"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control202(__ctrl.HeaderStyle)
            __BuildControl__control203(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control205(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control206(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Ref.Doctor column from REFDOCNAME, the last column of grddummypsearch.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control204() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "REFDOCNAME"
            __ctrl.HeaderText = "Ref.Doctor"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __BuildControl__control205(__ctrl.HeaderStyle)
            __BuildControl__control206(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control112(ByVal __ctrl As DataControlFieldCollection)
            ' This grid's order differs from grdPatients. Admitted Date is at index 1 and Patient
            ' ID at index 2, the reverse of the main grid, so the same index does not name the
            ' same column in both grids. All other columns keep the same positions, 3 through 29.
            __ctrl.Add(__BuildControl__control113())
            __ctrl.Add(__BuildControl__control116())
            __ctrl.Add(__BuildControl__control119())
            __ctrl.Add(__BuildControl__control122())
            __ctrl.Add(__BuildControl__control127())
            __ctrl.Add(__BuildControl__control130())
            __ctrl.Add(__BuildControl__control133())
            __ctrl.Add(__BuildControl__control136())
            __ctrl.Add(__BuildControl__control139())
            __ctrl.Add(__BuildControl__control140())
            __ctrl.Add(__BuildControl__control143())
            __ctrl.Add(__BuildControl__control148())
            __ctrl.Add(__BuildControl__control151())
            __ctrl.Add(__BuildControl__control154())
            __ctrl.Add(__BuildControl__control157())
            __ctrl.Add(__BuildControl__control160())
            __ctrl.Add(__BuildControl__control165())
            __ctrl.Add(__BuildControl__control168())
            __ctrl.Add(__BuildControl__control171())
            __ctrl.Add(__BuildControl__control174())
            __ctrl.Add(__BuildControl__control177())
            __ctrl.Add(__BuildControl__control180())
            __ctrl.Add(__BuildControl__control183())
            __ctrl.Add(__BuildControl__control186())
            __ctrl.Add(__BuildControl__control189())
            __ctrl.Add(__BuildControl__control192())
            __ctrl.Add(__BuildControl__control195())
            __ctrl.Add(__BuildControl__control198())
            __ctrl.Add(__BuildControl__control201())
            __ctrl.Add(__BuildControl__control204())
        End Sub

        ''' <summary>
        ''' Builds grddummypsearch. It is placed in the form after the container div, outside
        ''' UpdatePanel1, and it is not rendered because Visible is False.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlgrddummypsearch() As GridView
            Dim __ctrl As GridView = New GridView()
            grddummypsearch = __ctrl
            ' The skin is applied first, so the explicit settings below, including Visible False,
            ' win over it.
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "grddummypsearch"
            ' Unlike grdPatients, the class list has no grdPatient, so styles or scripts that
            ' select that class skip this grid.
            __ctrl.CssClass = "CommonTable dataTable"
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.CellSpacing = 0
            __ctrl.CellPadding = 4
            __ctrl.AllowPaging = True
            __ctrl.AutoGenerateColumns = False
            ' Ten rows per page here too, the same as grdPatients, so the two grids page alike.
            __ctrl.PageSize = 10
            __ctrl.GridLines = GridLines.None
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            ' With Visible False the grid produces no markup, so client script cannot find it by
            ' id. Server code can still bind it and render it explicitly with RenderControl.
            __ctrl.Visible = False
            ' Row, alternating-row and header heights are all set here. grdPatients sets only its
            ' row height.
            __BuildControl__control107(__ctrl.RowStyle)
            __BuildControl__control108(__ctrl.AlternatingRowStyle)
            __BuildControl__control109(__ctrl.HeaderStyle)
            __BuildControl__control110(__ctrl.PagerSettings)
            __BuildControl__control111(__ctrl.PagerStyle)
            ' Columns are filled last, after every style and pager setting.
            __BuildControl__control112(__ctrl.Columns)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the page's form. Every server control on the page is a descendant of it, and the
        ''' render method renders it as Controls(0).
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlfrmPatientSearch() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            frmPatientSearch = __ctrl
            __ctrl.ID = "frmPatientSearch"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            ' The ScriptManager is added before anything else in the form, ahead of UpdateProgess1
            ' and UpdatePanel1, which need it.
            __parser.AddParsedSubObject(__BuildControlScriptManger1())
            ' The container has a fixed height of 535 pixels. Content taller than that overflows
            ' it unless the surrounding CSS handles the overflow.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div class=""container"" id=""container"" style=""padding: 0px; height: 535px; margin: 0px;"">" & vbCrLf & "        "))
            __parser.AddParsedSubObject(__BuildControlDivPageHead())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div class=""clear"">" & vbCrLf & "        </div>" & vbCrLf & "        "))
            ' UpdateProgess1 comes right after the heading and before UpdatePanel1 in the
            ' container div.
            __parser.AddParsedSubObject(__BuildControlUpdateProgess1())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            ' UpdatePanel1 holds the search panel, the result grid and the checkbox list.
            __parser.AddParsedSubObject(__BuildControlUpdatePanel1())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            ' divdemmy is the last child of the container div and sits outside the panel.
            __parser.AddParsedSubObject(__BuildControldivdemmy())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
            ' The grid sits outside the UpdatePanel and the container div, so asynchronous
            ' postbacks never re-render it.
            __parser.AddParsedSubObject(__BuildControlgrddummypsearch())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the whole control tree of the page. FrameworkInitialize calls it after the string
        ''' resource pointer is set, which the resource literals throughout the tree depend on.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As frontdesk_ipsearch_aspx)
            ' InitializeCulture runs before any control is created. Culture-dependent formatting
            ' later in the request, such as the serial numbers and date columns below, therefore
            ' uses the culture it chooses.
            Me.InitializeCulture()
            ' The form is built fully, with all its descendants, before it is attached to the
            ' page.
            Dim __ctrl1 As HtmlForm = __BuildControlfrmPatientSearch()
            Dim __parser As IParserAccessor = __ctrl
            ' The form is the page's only child, which __Render__control1 relies on when it
            ' renders Controls(0).
            __parser.AddParsedSubObject(__ctrl1)
            ' Replaces the default child rendering with __Render__control1. The page's output is
            ' therefore exactly what that method writes, in the order it writes it.
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control1))
        End Sub

        ''' <summary>
        ''' Writes the page in four steps: fixed markup up to the Module value, the encoded value,
        ''' fixed markup up to the form, then the form and the closing body and html tags. Moving a
        ''' write moves that piece of output.
        ''' </summary>
        Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            ' The offset and length select the fixed markup before the Module value. They must
            ' match the string resource loaded in the constructor.
            Me.WriteUTF8ResourceString(__w, 11675, 1857, True)
            ' Request("Module") searches QueryString, then Form, Cookies and ServerVariables, and
            ' returns the first match. A missing key gives Nothing, and writing Nothing adds no
            ' text. HtmlEncode turns characters such as <, > and & into entities before they reach
            ' the output.
            __w.Write(HttpUtility.HtmlEncode(Request("Module")))
            ' The second fixed block starts at 13532, which is 11675 plus 1857. It covers the
            ' markup between the Module value and the form, and with its length of 8753 it ends
            ' the resource at 22285.
            Me.WriteUTF8ResourceString(__w, 13532, 8753, True)
            ' Controls(0) is the HtmlForm, because __BuildControlTree adds it as the page's only
            ' child. If any top-level control is added before the form, this index points at that
            ' control and the form is no longer rendered here.
            parameterContainer.Controls(0).RenderControl(__w)
            ' The closing body and html tags are written after the form, so nothing may render
            ' after this line.
            __w.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        End Sub

        ''' <summary>
        ''' Runs once per request, before the page life cycle events. It sets the resource pointer,
        ''' builds the tree, records file dependencies and turns on input validation, in that order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' The base implementation runs first, so anything it sets up at this step is in place
            ' before the control tree is built.
            MyBase.FrameworkInitialize()
            ' The resource pointer has to be set before __BuildControlTree runs. Every
            ' CreateResourceBasedLiteralControl and WriteUTF8ResourceString call reads its text
            ' from this resource by offset and length, so building the tree first would read from
            ' no resource.
            Me.SetStringResourcePointer(frontdesk_ipsearch_aspx.__stringResource, 0)
            ' Builds the entire control tree. From this point on, the fields assigned in the
            ' builder methods refer to this request's controls.
            __BuildControlTree(Me)
            ' Ties this page type to the two files listed in the constructor, so a change to
            ' either one invalidates the compiled page.
            Me.AddWrappedFileDependencies(frontdesk_ipsearch_aspx.__fileDependencies)
            ' After this call, any read of Form, QueryString or Cookies that finds markup-like
            ' input throws HttpRequestValidationException. Request("Module") in __Render__control1
            ' reads these collections, so such a value makes the request fail at render time.
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            ' Identifies this page type to the framework. The value is mixed into view state
            ' validation, so view state produced under a different value is not accepted on
            ' postback.
            Return 1704649791
        End Function

        ''' <summary>
        ''' The handler pipeline calls this for each request to the page. The base implementation
        ''' runs the page life cycle, which begins with FrameworkInitialize.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            ' Passes the request on unchanged; nothing is added before or after the base
            ' processing.
            MyBase.ProcessRequest(context)
        End Sub

    End Class
End Namespace
