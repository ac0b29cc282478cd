' Builds the add-password-reset-script page's control tree in code. Each __Build method creates
' one control or one chunk of literal markup, sets its properties and returns it. Container
' builders append their children through IParserAccessor, so the order of AddParsedSubObject calls
' is the order of the rendered HTML. __BuildControlTree reaches every builder by descending
' through Head1, form1, MainPanel, RadMultiPage1 and ScriptPage. Builders that make named controls
' store them in the page's fields, which is how Page_Load, SaveButton_Click and CancelButton_Click
' reach ScriptName, ScriptDescription, Scripts and the buttons. FrameworkInitialize runs the whole
' build on each request, after the constructor has prepared the shared dependency list.
Imports System.Web.UI

Namespace ASP

    ''' <summary>
    ''' The page inherits the class holding Page_Load and the click handlers. Their Handles clauses
    ''' therefore attach to the controls this class creates and stores in the inherited fields.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class admin_powershellscripts_resets_add_aspx
        Inherits Global.admin_powershellscripts_resets_add

        ''' <summary>
        ''' Shared by every instance of the page. It is set once the first constructor has built the
        ''' dependency list, so later instances skip that work and reuse __fileDependencies.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Holds the wrapped list of the markup path and its code-behind path. FrameworkInitialize
        ''' hands it to AddWrappedFileDependencies on each request.
        ''' </summary>
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            ' The page's own app-relative path. It is the same path listed first among the
            ' dependencies, and relative '~' URLs on this page are resolved from its directory.
            Me.AppRelativeVirtualPath = "~/admin/powershellscripts/resets/add.aspx"
            ' Only the first instance builds the list. Later constructions see the flag set and
            ' leave the shared value as it is.
            If Not __initialized Then
                ' Dim dependencies(1) declares upper bound 1, giving two slots: index 0 for the
                ' markup file and index 1 for its code-behind.
                Dim dependencies(1) As String
                dependencies(0) = "~/admin/powershellscripts/resets/add.aspx"
                dependencies(1) = "~/admin/powershellscripts/resets/add.aspx.vb"
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' ScriptTimeout is measured in seconds. 30000000 seconds is 30000000 / 86400, or about
            ' 347 days, before the server would stop this request.
            Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False means handlers are not bound by method name. Page_Load and the click
        ''' handlers run only because of their Handles clauses.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            ' Opens the document with blank lines, the doctype and the html start tag. The
            ' matching close tag comes from __BuildControl__control35, the last child added in
            ' __BuildControlTree.
            Return New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlControls.HtmlLink
            Dim link As New HtmlControls.HtmlLink()
            ' The '~' prefix is resolved against the application root when the link renders. The
            ' stylesheet therefore loads from the same place whatever folder the request came
            ' through.
            link.Href = "~/App_Themes/stylesheet-8000.css"
            ' HtmlLink has no typed properties for rel and type, so both go in as plain attributes
            ' and render exactly as given here.
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As LiteralControl
            ' The script tags use root-absolute src paths rather than '~', so they are emitted
            ' unchanged and are not resolved by the server.
            Return New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8680.min.js""></script>" & vbCrLf & "    <script>" & vbCrLf & vbCrLf & "    </script>" & vbCrLf & "    ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlControls.HtmlTitle
            ' The title element is created empty. The text for the title is written by Page_Load
            ' into litHead, which is added after this element.
            Return New HtmlControls.HtmlTitle()
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As WebControls.Literal
            Dim literal As New WebControls.Literal()
            ' Storing the Literal in the litHead field lets Page_Load set its Text, an
            ' HTML-encoded title element, after the tree exists.
            litHead = literal
            literal.ID = "litHead"
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlControls.HtmlHead
            ' The HtmlHead is built with tag name "head" and then given its ID. Its children are
            ' added in the order link, scripts, title, litHead, so whatever Page_Load writes into
            ' litHead renders last inside the head.
            Dim head As New HtmlControls.HtmlHead("head")
            Head1 = head
            head.ID = "Head1"
            Dim link As HtmlControls.HtmlLink = __BuildControl__control3()
            Dim scripts As LiteralControl
            Dim title As HtmlControls.HtmlTitle
            Dim headLiteral As WebControls.Literal
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(link)
            scripts = __BuildControl__control4()
            parser.AddParsedSubObject(scripts)
            title = __BuildControl__control5()
            parser.AddParsedSubObject(title)
            headLiteral = __BuildControllitHead()
            parser.AddParsedSubObject(headLiteral)
            Return head
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As LiteralControl
            Return New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As LiteralControl
            Return New LiteralControl(vbCrLf & "        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim manager As New Telerik.Web.UI.RadScriptManager()
            RadScriptManager1 = manager
            manager.ID = "RadScriptManager1"
            ' Set in seconds: 3600 is one hour, the wait allowed for a partial postback through
            ' the script manager.
            manager.AsyncPostBackTimeout = 3600
            Return manager
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            Return New LiteralControl(vbCrLf & "        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As Telerik.Web.UI.AjaxUpdatedControl
            Dim updated As New Telerik.Web.UI.AjaxUpdatedControl()
            ' Names the control that is redrawn after the AJAX request. The ID string must match
            ' the ID given in __BuildControlSaveButton.
            updated.ControlID = "SaveButton"
            ' Inline render mode wraps the refreshed control in a span instead of a div. This
            ' keeps the Save link inline beside Cancel.
            updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return updated
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal collection As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            ' Each collection builder adds exactly one item: this one adds SaveButton as the
            ' single updated control of the setting.
            Dim updated As Telerik.Web.UI.AjaxUpdatedControl = __BuildControl__control12()
            collection.Add(updated)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As Telerik.Web.UI.AjaxSetting
            Dim setting As New Telerik.Web.UI.AjaxSetting()
            ' SaveButton is both the trigger and the updated control. A click is sent as an AJAX
            ' request, and the response refreshes the button's own region.
            setting.AjaxControlID = "SaveButton"
            __BuildControl__control11(setting.UpdatedControls)
            Return setting
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal collection As Telerik.Web.UI.AjaxSettingsCollection)
            Dim setting As Telerik.Web.UI.AjaxSetting = __BuildControl__control10()
            collection.Add(setting)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            Dim manager As New Telerik.Web.UI.RadAjaxManager()
            RadAjaxManager1 = manager
            ' ApplyStyleSheetSkin runs before any property is set. Values assigned afterwards
            ' therefore override whatever the theme's skin set, and the same order is kept in
            ' every builder below.
            manager.ApplyStyleSheetSkin(Me)
            manager.ID = "RadAjaxManager1"
            ' This timeout goes in through IAttributeAccessor as the string "3600", as an
            ' attribute rather than a typed property like the script manager's.
            CType(manager, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            ' Fills AjaxSettings through __BuildControl__control9. That builder adds the single
            ' setting made by __BuildControl__control10.
            __BuildControl__control9(manager.AjaxSettings)
            Return manager
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As LiteralControl
            ' Opens the outerPageContainer div. It stays open across MainPanel and the validators
            ' and is closed by __BuildControl__control34.
            Return New LiteralControl(vbCrLf & "        <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "            ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As LiteralControl
            ' Opens three divs: innerPageContainer, paddingContainer and title. The title div
            ' closes in __BuildControl__control15, and the other two close in
            ' __BuildControl__control30, after the buttons.
            Return New LiteralControl(vbCrLf & "                <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "                    <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "                        <div class=""title"">" & vbCrLf & "                            ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As WebControls.Image
            Dim image As New WebControls.Image()
            Image2 = image
            image.ApplyStyleSheetSkin(Me)
            image.ID = "Image2"
            ' The icon URL starts with '~' and is resolved at render time. Baseline alignment
            ' lines the image up with the title text that follows it.
            image.ImageUrl = "~/images/black-powershell-16.png"
            image.ImageAlign = WebControls.ImageAlign.Baseline
            Return image
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As LiteralControl
            ' Starts with &nbsp; to space the title text from the icon. It then closes the title
            ' div, draws the 260px rule and shows the instructions above the tab strip.
            Return New LiteralControl("&nbsp;Add Password Reset Script</div>" & vbCrLf & "                        <div class=""line"" style=""width: 260px;""></div>" & vbCrLf & "                        <br />" & vbCrLf & "                            Please specify the script's settings below, then click on the 'Save' button." & vbCrLf & "                            <br /><br />" & vbCrLf & "                        <strong>Note:</strong> The actual editing of the script can be done on the previous page once you save this record, by clicking on the 'Script Name' hyperlink you see within the grid view." & vbCrLf & "                        <br /><br />" & vbCrLf & "                            ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As Telerik.Web.UI.RadTab
            Dim tab As New Telerik.Web.UI.RadTab()
            tab.ApplyStyleSheetSkin(Me)
            tab.Text = "Script Details"
            Return tab
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal collection As Telerik.Web.UI.RadTabCollection)
            ' Adds the only tab. Tab index 0 pairs with the page view at index 0 in RadMultiPage1,
            ' which is ScriptPage.
            Dim tab As Telerik.Web.UI.RadTab = __BuildControl__control17()
            collection.Add(tab)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadTabStrip1() As Telerik.Web.UI.RadTabStrip
            Dim tabStrip As New Telerik.Web.UI.RadTabStrip()
            RadTabStrip1 = tabStrip
            tabStrip.ApplyStyleSheetSkin(Me)
            tabStrip.ID = "RadTabStrip1"
            tabStrip.Orientation = Telerik.Web.UI.TabStripOrientation.HorizontalTop
            tabStrip.Width = New WebControls.Unit(752.0R, WebControls.UnitType.Pixel)
            tabStrip.SelectedIndex = 0
            ' Must equal the ID set in __BuildControlRadMultiPage1. The strip switches that
            ' multipage's views by index, and both controls start at SelectedIndex 0.
            tabStrip.MultiPageID = "RadMultiPage1"
            tabStrip.Skin = "Metro"
            ' Clicking a tab does not run the required-field validators, so switching tabs is
            ' never blocked by empty fields.
            tabStrip.CausesValidation = False
            __BuildControl__control16(tabStrip.Tabs)
            Return tabStrip
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As LiteralControl
            Return New LiteralControl(vbCrLf & vbCrLf & "                            ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As LiteralControl
            Return New LiteralControl(vbCrLf & vbCrLf & "                                ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As LiteralControl
            ' Opens a padding div and three nested tables, each with a row and a cell open.
            ' __BuildControl__control26 closes them in reverse order; the label and input rows
            ' between them use fixed 200px label cells.
            Return New LiteralControl(vbCrLf & "                                    <div style=""padding: 15px;"">" & vbCrLf & "                                        Please specify the settings as appropriate below." & vbCrLf & "                                        <br /><br />" & vbCrLf & vbCrLf & "                                       <table cellpadding=""0"" cellspacing=""0"" style=""height: 100%;"">" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                <table>" & vbCrLf & "                                                    <tr>" & vbCrLf & "                                                        <td>" & vbCrLf & "                                                            <table cellpadding=""0"" cellspacing=""0"" style=""height: 100%;"">" & vbCrLf & "                                                                <tr>" & vbCrLf & "                                                                    <td style=""height: 35px; width: 200px;"">" & vbCrLf & "                                                                        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As WebControls.Label
            Dim label As New WebControls.Label()
            Label1 = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "Label1"
            ' The red asterisk after this label comes from the next literal's requiredField span.
            ' The rule itself is enforced by RequiredFieldValidator2.
            label.Text = "Script Name : "
            Return label
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As LiteralControl
            Return New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                                                                    </td>" & vbCrLf & "                                                                    <td style=""height: 35px;"">" & vbCrLf & "                                                                        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptName() As WebControls.TextBox
            Dim textBox As New WebControls.TextBox()
            ScriptName = textBox
            textBox.ApplyStyleSheetSkin(Me)
            ' 'ScriptName' is the ID that RequiredFieldValidator2.ControlToValidate names.
            ' SaveButton_Click reads this box's Text as the new row's ScriptName.
            textBox.ID = "ScriptName"
            textBox.Width = New WebControls.Unit(500.0R, WebControls.UnitType.Pixel)
            ' MaxLength renders as the input's maxlength attribute, so the browser stops typing at
            ' 100 characters.
            textBox.MaxLength = 100
            Return textBox
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As LiteralControl
            Return New LiteralControl(vbCrLf & "                                                                    </td>" & vbCrLf & "                                                                </tr>" & vbCrLf & "                                                                <tr>" & vbCrLf & "                                                                    <td style=""height: 35px; width: 200px;"">" & vbCrLf & "                                                                        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel3() As WebControls.Label
            Dim label As New WebControls.Label()
            Label3 = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "Label3"
            ' The label for the description row; RequiredFieldValidator1 enforces the rule behind
            ' its asterisk.
            label.Text = "Script Description : "
            Return label
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As LiteralControl
            Return New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                                                                    </td>" & vbCrLf & "                                                                    <td style=""height: 35px;"">" & vbCrLf & "                                                                        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptDescription() As WebControls.TextBox
            Dim textBox As New WebControls.TextBox()
            ScriptDescription = textBox
            textBox.ApplyStyleSheetSkin(Me)
            ' 'ScriptDescription' matches RequiredFieldValidator1's ControlToValidate.
            ' SaveButton_Click stores this box's Text in the Description column.
            textBox.ID = "ScriptDescription"
            textBox.Width = New WebControls.Unit(500.0R, WebControls.UnitType.Pixel)
            ' Renders maxlength 300, three times the name's limit, again applied by the browser
            ' while typing.
            textBox.MaxLength = 300
            Return textBox
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            ' This row has no fixed 35px height, unlike the two rows above, and its cells are
            ' top-aligned.
            Return New LiteralControl(vbCrLf & "                                                                    </td>" & vbCrLf & "                                                                </tr>" & vbCrLf & "                                                                <tr>" & vbCrLf & "                                                                    <td style=""width: 200px; vertical-align: top;"">" & vbCrLf & "                                                                        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel2() As WebControls.Label
            Dim label As New WebControls.Label()
            Label2 = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "Label2"
            label.Text = "Copy Script Contents From : "
            Return label
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As LiteralControl
            Return New LiteralControl(vbCrLf & "                                                                    </td>" & vbCrLf & "                                                                    <td style=""vertical-align: top;"">" & vbCrLf & "                                                                        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScripts() As Telerik.Web.UI.RadComboBox
            Dim comboBox As New Telerik.Web.UI.RadComboBox()
            ' On first load Page_Load binds this combo to the rows of PasswordResetScripts.
            ' SaveButton_Click later parses its SelectedValue as the row whose ScriptContents the
            ' new script copies.
            Scripts = comboBox
            comboBox.ApplyStyleSheetSkin(Me)
            comboBox.ID = "Scripts"
            comboBox.Skin = "Metro"
            comboBox.Width = New WebControls.Unit(504.0R, WebControls.UnitType.Pixel)
            ' Choosing an item causes no postback. The choice is only read when Save is clicked.
            comboBox.AutoPostBack = False
            ' The open list is capped at 300px tall and scrolls beyond that. Its drop-down width
            ' of 504px matches the box itself.
            comboBox.MaxHeight = New WebControls.Unit(300.0R, WebControls.UnitType.Pixel)
            comboBox.CausesValidation = False
            comboBox.DropDownWidth = New WebControls.Unit(504.0R, WebControls.UnitType.Pixel)
            comboBox.NoWrap = True
            ' Contains filtering keeps items whose text holds the typed characters anywhere. For
            ' example, typing 'reset' keeps 'Domain reset' and 'Reset local', not only items
            ' starting with it.
            comboBox.Filter = Telerik.Web.UI.RadComboBoxFilter.Contains
            ' Typed text cannot stand as a value of its own, so the value always comes from a
            ' listed item.
            comboBox.AllowCustomText = False
            comboBox.MarkFirstMatch = False
            ' These names must match the columns selected in Page_Load. Description is shown to
            ' the user, and PrivilegedAccountID becomes each item's value, which SaveButton_Click
            ' passes as @CopyFrom.
            comboBox.DataTextField = "Description"
            comboBox.DataValueField = "PrivilegedAccountID"
            Return comboBox
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As LiteralControl
            ' Closes, in reverse, the cell, row and table pairs opened by
            ' __BuildControl__control20, then its padding div.
            Return New LiteralControl(vbCrLf & "                                                                    </td>" & vbCrLf & "                                                                </tr> " & vbCrLf & "                                                            </table>" & vbCrLf & "                                                        </td>" & vbCrLf & "                                                    </tr>" & vbCrLf & "                                                </table>" & vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>                          " & vbCrLf & "                                </div>" & vbCrLf & "                                ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptPage() As Telerik.Web.UI.RadPageView
            Dim pageView As New Telerik.Web.UI.RadPageView()
            ScriptPage = pageView
            pageView.ApplyStyleSheetSkin(Me)
            pageView.ID = "ScriptPage"
            Dim tableStart As LiteralControl = __BuildControl__control20()
            Dim copyLabel As WebControls.Label
            Dim copyCellStart As LiteralControl
            Dim scriptsCombo As Telerik.Web.UI.RadComboBox
            Dim tableEnd As LiteralControl
            Dim nameLabel As WebControls.Label
            Dim nameCellStart As LiteralControl
            Dim nameTextBox As WebControls.TextBox
            Dim descriptionRowStart As LiteralControl
            Dim descriptionLabel As WebControls.Label
            Dim descriptionCellStart As LiteralControl
            Dim descriptionTextBox As WebControls.TextBox
            Dim copyRowStart As LiteralControl
            Dim parser As IParserAccessor = pageView
            ' Children are added in row order: the name row, the description row, then the
            ' copy-from row. The order of the Dim lines above has no effect.
            parser.AddParsedSubObject(tableStart)
            nameLabel = __BuildControlLabel1()
            parser.AddParsedSubObject(nameLabel)
            nameCellStart = __BuildControl__control21()
            parser.AddParsedSubObject(nameCellStart)
            nameTextBox = __BuildControlScriptName()
            parser.AddParsedSubObject(nameTextBox)
            descriptionRowStart = __BuildControl__control22()
            parser.AddParsedSubObject(descriptionRowStart)
            descriptionLabel = __BuildControlLabel3()
            parser.AddParsedSubObject(descriptionLabel)
            descriptionCellStart = __BuildControl__control23()
            parser.AddParsedSubObject(descriptionCellStart)
            descriptionTextBox = __BuildControlScriptDescription()
            parser.AddParsedSubObject(descriptionTextBox)
            copyRowStart = __BuildControl__control24()
            parser.AddParsedSubObject(copyRowStart)
            copyLabel = __BuildControlLabel2()
            parser.AddParsedSubObject(copyLabel)
            copyCellStart = __BuildControl__control25()
            parser.AddParsedSubObject(copyCellStart)
            scriptsCombo = __BuildControlScripts()
            parser.AddParsedSubObject(scriptsCombo)
            tableEnd = __BuildControl__control26()
            parser.AddParsedSubObject(tableEnd)
            Return pageView
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As LiteralControl
            Return New LiteralControl(vbCrLf & vbCrLf & "                            ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadMultiPage1() As Telerik.Web.UI.RadMultiPage
            Dim multiPage As New Telerik.Web.UI.RadMultiPage()
            RadMultiPage1 = multiPage
            multiPage.ApplyStyleSheetSkin(Me)
            multiPage.ID = "RadMultiPage1"
            ' SelectedIndex 0 shows ScriptPage, the only page view, matching the tab strip's
            ' selected tab.
            multiPage.SelectedIndex = 0
            Dim before As LiteralControl
            Dim pageView As Telerik.Web.UI.RadPageView
            Dim after As LiteralControl
            Dim parser As IParserAccessor
            multiPage.Width = New WebControls.Unit(750.0R, WebControls.UnitType.Pixel)
            ' The multiPage class comes from the stylesheet linked in the head.
            multiPage.CssClass = "multiPage"
            before = __BuildControl__control19()
            parser = multiPage
            parser.AddParsedSubObject(before)
            pageView = __BuildControlScriptPage()
            parser.AddParsedSubObject(pageView)
            after = __BuildControl__control27()
            parser.AddParsedSubObject(after)
            Return multiPage
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As LiteralControl
            ' Opens the right-aligned buttonTable div that holds Save and Cancel;
            ' __BuildControl__control30 closes it first.
            Return New LiteralControl(vbCrLf & " " & vbCrLf & "                                                       " & vbCrLf & "                            <div id=""buttonTable"" style=""width: 755px; text-align: right; padding-top: 10px;"">" & vbCrLf & "                                 ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSaveButton() As WebControls.LinkButton
            Dim button As New WebControls.LinkButton()
            ' Stored in SaveButton, so Handles SaveButton.Click attaches SaveButton_Click. Its ID
            ' is also the one the RadAjaxManager setting refers to.
            SaveButton = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "SaveButton"
            ' CausesValidation is left at its default of True. A click therefore runs both
            ' required-field validators before SaveButton_Click checks Page.IsValid.
            button.CssClass = "stLink2"
            button.Text = "Save"
            Return button
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As LiteralControl
            Return New LiteralControl(vbCrLf & "                ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCancelButton() As WebControls.LinkButton
            Dim button As New WebControls.LinkButton()
            CancelButton = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "CancelButton"
            button.CssClass = "stLink2"
            ' With validation off, Cancel posts back and CancelButton_Click redirects even when
            ' both required fields are empty.
            button.CausesValidation = False
            button.Text = "Cancel"
            Return button
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As LiteralControl
            ' Closes buttonTable, paddingContainer and innerPageContainer; outerPageContainer
            ' stays open until __BuildControl__control34.
            Return New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                        </div>" & vbCrLf & "                </div>" & vbCrLf & "            ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            ' Postbacks from controls inside this RadAjaxPanel are sent as AJAX requests, and the
            ' panel's content is replaced from the response.
            Dim panel As New Telerik.Web.UI.RadAjaxPanel()
            MainPanel = panel
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "MainPanel"
            Dim containerStart As LiteralControl
            Dim cancel As WebControls.LinkButton
            Dim containerEnd As LiteralControl
            Dim titleImage As WebControls.Image
            Dim intro As LiteralControl
            Dim tabStrip As Telerik.Web.UI.RadTabStrip
            Dim afterTabs As LiteralControl
            Dim multiPage As Telerik.Web.UI.RadMultiPage
            Dim buttonsStart As LiteralControl
            Dim save As WebControls.LinkButton
            Dim betweenButtons As LiteralControl
            Dim parser As IParserAccessor
            ' Fills its container at 100% width and height.
            panel.Width = New WebControls.Unit(100.0R, WebControls.UnitType.Percentage)
            panel.Height = New WebControls.Unit(100.0R, WebControls.UnitType.Percentage)
            panel.CssClass = "mainPanel"
            containerStart = __BuildControl__control14()
            parser = panel
            ' The order here is the visual order: title icon and text, tab strip, multipage, then
            ' the Save and Cancel links.
            parser.AddParsedSubObject(containerStart)
            titleImage = __BuildControlImage2()
            parser.AddParsedSubObject(titleImage)
            intro = __BuildControl__control15()
            parser.AddParsedSubObject(intro)
            tabStrip = __BuildControlRadTabStrip1()
            parser.AddParsedSubObject(tabStrip)
            afterTabs = __BuildControl__control18()
            parser.AddParsedSubObject(afterTabs)
            multiPage = __BuildControlRadMultiPage1()
            parser.AddParsedSubObject(multiPage)
            buttonsStart = __BuildControl__control28()
            parser.AddParsedSubObject(buttonsStart)
            save = __BuildControlSaveButton()
            parser.AddParsedSubObject(save)
            betweenButtons = __BuildControl__control29()
            parser.AddParsedSubObject(betweenButtons)
            cancel = __BuildControlCancelButton()
            parser.AddParsedSubObject(cancel)
            containerEnd = __BuildControl__control30()
            parser.AddParsedSubObject(containerEnd)
            Return panel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As LiteralControl
            Return New LiteralControl(vbCrLf & vbCrLf & "        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator2() As WebControls.RequiredFieldValidator
            Dim validator As New WebControls.RequiredFieldValidator()
            RequiredFieldValidator2 = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RequiredFieldValidator2"
            ' ControlToValidate holds the ID string set in __BuildControlScriptName. Renaming
            ' either one would leave this validator pointing at no control.
            validator.ControlToValidate = "ScriptName"
            ' Display None renders nothing beside the field. The message reaches the user only
            ' through ValidationSummary1.
            validator.Display = WebControls.ValidatorDisplay.None
            validator.ErrorMessage = "Script Name is a required field"
            Return validator
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As LiteralControl
            Return New LiteralControl(vbCrLf & "        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator1() As WebControls.RequiredFieldValidator
            Dim validator As New WebControls.RequiredFieldValidator()
            RequiredFieldValidator1 = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RequiredFieldValidator1"
            ' Names the description box by its ID string, set in __BuildControlScriptDescription.
            validator.ControlToValidate = "ScriptDescription"
            validator.Display = WebControls.ValidatorDisplay.None
            validator.ErrorMessage = "Script Description is a required field"
            Return validator
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As LiteralControl
            Return New LiteralControl(vbCrLf & "        ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlValidationSummary1() As WebControls.ValidationSummary
            Dim summary As New WebControls.ValidationSummary()
            ValidationSummary1 = summary
            summary.ApplyStyleSheetSkin(Me)
            summary.ID = "ValidationSummary1"
            summary.Height = New WebControls.Unit(67.0R, WebControls.UnitType.Pixel)
            ' A message box with no inline summary gives a browser alert listing each failing
            ' ErrorMessage. Saving with both boxes empty lists both messages in one alert.
            summary.ShowMessageBox = True
            summary.ShowSummary = False
            Return summary
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As LiteralControl
            ' Closes outerPageContainer, opened by __BuildControl__control13.
            Return New LiteralControl(vbCrLf & "            " & vbCrLf & "        </div>" & vbCrLf & "       " & vbCrLf & "    ")
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlControls.HtmlForm
            Dim form As New HtmlControls.HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim formStart As LiteralControl = __BuildControl__control7()
            Dim descriptionValidator As WebControls.RequiredFieldValidator
            Dim afterDescriptionValidator As LiteralControl
            Dim summary As WebControls.ValidationSummary
            Dim formEnd As LiteralControl
            Dim scriptManager As Telerik.Web.UI.RadScriptManager
            Dim afterScriptManager As LiteralControl
            Dim ajaxManager As Telerik.Web.UI.RadAjaxManager
            Dim outerContainerStart As LiteralControl
            Dim panel As Telerik.Web.UI.RadAjaxPanel
            Dim afterPanel As LiteralControl
            Dim nameValidator As WebControls.RequiredFieldValidator
            Dim afterNameValidator As LiteralControl
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(formStart)
            ' The script manager is the first control in the form, ahead of the AJAX manager and
            ' panel that rely on it being on the page.
            scriptManager = __BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            afterScriptManager = __BuildControl__control8()
            parser.AddParsedSubObject(afterScriptManager)
            ajaxManager = __BuildControlRadAjaxManager1()
            parser.AddParsedSubObject(ajaxManager)
            outerContainerStart = __BuildControl__control13()
            parser.AddParsedSubObject(outerContainerStart)
            panel = __BuildControlMainPanel()
            parser.AddParsedSubObject(panel)
            afterPanel = __BuildControl__control31()
            parser.AddParsedSubObject(afterPanel)
            ' The validators and summary sit inside the form but outside MainPanel, after the
            ' panel's markup.
            nameValidator = __BuildControlRequiredFieldValidator2()
            parser.AddParsedSubObject(nameValidator)
            afterNameValidator = __BuildControl__control32()
            parser.AddParsedSubObject(afterNameValidator)
            descriptionValidator = __BuildControlRequiredFieldValidator1()
            parser.AddParsedSubObject(descriptionValidator)
            afterDescriptionValidator = __BuildControl__control33()
            parser.AddParsedSubObject(afterDescriptionValidator)
            summary = __BuildControlValidationSummary1()
            parser.AddParsedSubObject(summary)
            formEnd = __BuildControl__control34()
            parser.AddParsedSubObject(formEnd)
            Return form
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As LiteralControl
            ' Closes body and html, ending the document opened by __BuildControl__control2.
            Return New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf & vbCrLf & vbCrLf & vbCrLf)
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal page As admin_powershellscripts_resets_add_aspx)
            ' Set before any control is built, so this page's view state is always saved
            ' encrypted.
            page.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            ' Culture is initialized before the controls are created, so their settings are in
            ' place from the start.
            InitializeCulture()
            Dim documentStart As LiteralControl = __BuildControl__control2()
            Dim head As HtmlControls.HtmlHead
            Dim bodyStart As LiteralControl
            Dim form As HtmlControls.HtmlForm
            Dim documentEnd As LiteralControl
            Dim parser As IParserAccessor = page
            ' Page children go in as document start, head, body start, form, document end. Moving
            ' one would put its markup out of place in the response.
            parser.AddParsedSubObject(documentStart)
            head = __BuildControlHead1()
            parser.AddParsedSubObject(head)
            bodyStart = __BuildControl__control6()
            parser.AddParsedSubObject(bodyStart)
            form = __BuildControlform1()
            parser.AddParsedSubObject(form)
            documentEnd = __BuildControl__control35()
            parser.AddParsedSubObject(documentEnd)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' Base setup runs first. The tree is then built, so every control exists before Init
            ' and Load events reach Page_Load.
            MyBase.FrameworkInitialize()
            __BuildControlTree(Me)
            ' Registers the shared dependency list, built once in the constructor, for this page
            ' instance.
            AddWrappedFileDependencies(__fileDependencies)
            ' Turns on request validation. Form values, query string and cookies are checked when
            ' first read, so markup-like text posted in ScriptName or ScriptDescription raises an
            ' HttpRequestValidationException before SaveButton_Click can use it.
            Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1143599968
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' Hands the request to Page.ProcessRequest, which runs the page lifecycle including
            ' FrameworkInitialize.
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
