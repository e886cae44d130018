Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class admin_customimages_add_aspx
        Inherits Global.admin_customimages_add

        Private Shared initialized As Boolean
        Private Shared stringResource As Object
        Private Shared wrappedFileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/admin/customimages/add.aspx"
            If Not initialized Then
                stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/admin/customimages/add.aspx"
                dependencies(1) = "~/admin/customimages/add.aspx.vb"
                wrappedFileDependencies = GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
            Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function BuildDocumentStartLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildStyleSheetLink() As HtmlLink
            Dim newLink As HtmlLink = New HtmlLink()
            newLink.Href = "~/App_Themes/stylesheet-8000.css"
            CType(newLink, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(newLink, IAttributeAccessor).SetAttribute("type", "text/css")
            Return newLink
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildMenuStyleSheetLink() As HtmlLink
            Dim newLink As HtmlLink = New HtmlLink()
            newLink.Href = "~/App_Themes/Menu.Metro.css"
            CType(newLink, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(newLink, IAttributeAccessor).SetAttribute("type", "text/css")
            Return newLink
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildScriptReferencesLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8397.min.js""></script>" & vbCrLf)
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTitle() As HtmlTitle
            Dim newTitle As HtmlTitle = New HtmlTitle()
            Return newTitle
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildLitHead() As Literal
            Dim newLiteral As Literal = New Literal()
            litHead = newLiteral
            newLiteral.ID = "litHead"
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            Dim newBlock As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
            RadCodeBlock1 = newBlock
            newBlock.ID = "RadCodeBlock1"
            newBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf RenderRadCodeBlock1))
            Return newBlock
        End Function

        Private Sub RenderRadCodeBlock1(ByVal writer As HtmlTextWriter, ByVal parameterContainer As Control)
            writer.Write(vbCrLf & "<script type=""text/javascript"">" & vbCrLf & "    function pageLoad() {" & vbCrLf & "        //Give the RadComboBox focus - we need a delay for IE8 - seems to be a known issue" & vbCrLf & "        setTimeout(function () {" & vbCrLf & "            document.getElementById('")
            writer.Write(AccountType.ClientID)
            writer.Write("').focus();" & vbCrLf & "        }, 500);" & vbCrLf & vbCrLf & "    }" & vbCrLf & vbCrLf & "    function validateRadUpload(source, e) {" & vbCrLf & "        e.IsValid = false;" & vbCrLf & vbCrLf & "        var upload = $find(""")
            writer.Write(RadUpload1.ClientID)
            Me.WriteUTF8ResourceString(writer, 0, 506, True)
            writer.Write(RadUpload1.ClientID)
            Me.WriteUTF8ResourceString(writer, 506, 508, True)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildHead1() As HtmlHead
            Dim newHead As HtmlHead = New HtmlHead("head")
            Head1 = newHead
            newHead.ID = "Head1"
            Dim styleLink As HtmlLink = BuildStyleSheetLink()
            Dim menuLink As HtmlLink
            Dim scriptsLiteral As LiteralControl
            Dim pageTitle As HtmlTitle
            Dim headLiteral As Literal
            Dim codeBlock As Telerik.Web.UI.RadCodeBlock
            Dim parser As IParserAccessor = newHead
            parser.AddParsedSubObject(styleLink)
            menuLink = BuildMenuStyleSheetLink()
            parser.AddParsedSubObject(menuLink)
            scriptsLiteral = BuildScriptReferencesLiteral()
            parser.AddParsedSubObject(scriptsLiteral)
            pageTitle = BuildTitle()
            parser.AddParsedSubObject(pageTitle)
            headLiteral = BuildLitHead()
            parser.AddParsedSubObject(headLiteral)
            codeBlock = BuildRadCodeBlock1()
            parser.AddParsedSubObject(codeBlock)
            Return newHead
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildBodyStartLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildFormStartLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "    ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim newManager As Telerik.Web.UI.RadScriptManager = New Telerik.Web.UI.RadScriptManager()
            RadScriptManager1 = newManager
            newManager.ID = "RadScriptManager1"
            newManager.AsyncPostBackTimeout = 3600
            Return newManager
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildPageContainerLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "     " & vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "         <div class=""title"">")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildImage2() As Image
            Dim newImage As Image = New Image()
            Image2 = newImage
            newImage.ApplyStyleSheetSkin(Me)
            newImage.ID = "Image2"
            newImage.ImageUrl = "~/images/black-custom-images-16.png"
            newImage.ImageAlign = ImageAlign.Baseline
            Return newImage
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildIntroductionLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl("&nbsp;Add New Account Type</div> " & vbCrLf & "    <div class=""line"" style=""width: 260px;""></div> " & vbCrLf & "    <br />" & vbCrLf & "    To add a new Account Type and Image, please specify a name, upload an image by clicking on the 'Select' button, then click on the 'Save' button." & vbCrLf & "    <br /><br /><br />" & vbCrLf & "    <strong>Please Note:</strong> When uploading new files you must ensure:" & vbCrLf & "    <br /><br />" & vbCrLf & "    &nbsp;&nbsp;&nbsp;1. Images must be of png, gif or jpg format<br />" & vbCrLf & "    &nbsp;&nbsp;&nbsp;2. Images must be 20x20 pixles in size, or less<br />" & vbCrLf & "    &nbsp;&nbsp;&nbsp;3. The file names of the images must be unique.<br /><br />" & vbCrLf & "    <div class=""line"" style=""width: 395px;""></div>" & vbCrLf & vbCrLf & "    <table cellpadding=""5"" cellspacing=""0"">" & vbCrLf & "    <tr>" & vbCrLf & "        <td valign=""top"">" & vbCrLf & "        ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildLabel2() As Label
            Dim newLabel As Label = New Label()
            Label2 = newLabel
            newLabel.ApplyStyleSheetSkin(Me)
            newLabel.ID = "Label2"
            newLabel.Text = "Account Type Name"
            Return newLabel
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildAccountTypeCellLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl("<span class=""requiredField"">*</span> " & vbCrLf & "        </td>" & vbCrLf & "        <td valign=""top"">" & vbCrLf & "        ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildAccountType() As TextBox
            Dim newTextBox As TextBox = New TextBox()
            AccountType = newTextBox
            newTextBox.ApplyStyleSheetSkin(Me)
            newTextBox.ID = "AccountType"
            newTextBox.Width = New Unit(220.0R, UnitType.Pixel)
            newTextBox.MaxLength = 50
            Return newTextBox
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildUploadRowLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "    </tr>" & vbCrLf & "    <tr>" & vbCrLf & "        <td valign=""top"">" & vbCrLf & "        ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildLabel1() As Label
            Dim newLabel As Label = New Label()
            Label1 = newLabel
            newLabel.ApplyStyleSheetSkin(Me)
            newLabel.ID = "Label1"
            newLabel.Text = "Upload Image"
            Return newLabel
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildUploadCellLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl("<span class=""requiredField"">*</span> " & vbCrLf & "        </td>" & vbCrLf & "        <td valign=""top"">" & vbCrLf & "            ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildRadUpload1() As Telerik.Web.UI.RadUpload
            Dim newUpload As Telerik.Web.UI.RadUpload = New Telerik.Web.UI.RadUpload()
            RadUpload1 = newUpload
            newUpload.ApplyStyleSheetSkin(Me)
            newUpload.ID = "RadUpload1"
            newUpload.ControlObjectsVisibility = Telerik.Web.UI.ControlObjectsVisibility.None
            newUpload.OverwriteExistingFiles = True
            newUpload.Skin = "Metro"
            newUpload.OnClientFileSelected = "fileSelected"
            newUpload.TargetFolder = "~/images/lookupimages/"
            Dim extensions(3) As String
            extensions(0) = ".png"
            extensions(1) = ".gif"
            extensions(2) = ".jpg"
            extensions(3) = ".jpeg"
            newUpload.AllowedFileExtensions = extensions
            newUpload.MaxFileInputsCount = 1
            Return newUpload
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildValidatorSpacingLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(" " & vbCrLf & "            ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildCustomValidator1() As CustomValidator
            Dim newValidator As CustomValidator = New CustomValidator()
            CustomValidator1 = newValidator
            newValidator.ApplyStyleSheetSkin(Me)
            newValidator.ID = "CustomValidator1"
            newValidator.ClientValidationFunction = "validateRadUpload"
            newValidator.Display = ValidatorDisplay.None
            newValidator.ErrorMessage = "Please select an image file first."
            Return newValidator
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildButtonBarLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "        </td>" & vbCrLf & "    </tr>" & vbCrLf & "    </table>" & vbCrLf & "    <div class=""line"" style=""width: 395px;""></div>" & vbCrLf & "    <div style=""margin-top: 8px; width: 395px; text-align: right;"">" & vbCrLf & "        ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildSaveTextLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl("Save")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildSaveButton() As LinkButton
            Dim newButton As LinkButton = New LinkButton()
            SaveButton = newButton
            newButton.ApplyStyleSheetSkin(Me)
            newButton.ID = "SaveButton"
            newButton.CssClass = "stLink2"
            newButton.CausesValidation = True
            newButton.ToolTip = "Save the new Account Type Image"
            Dim buttonText As LiteralControl = BuildSaveTextLiteral()
            Dim parser As IParserAccessor = newButton
            parser.AddParsedSubObject(buttonText)
            Return newButton
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildButtonSeparatorLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "        ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildCancelTextLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl("Cancel")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildCancelButton() As LinkButton
            Dim newButton As LinkButton = New LinkButton()
            CancelButton = newButton
            newButton.ApplyStyleSheetSkin(Me)
            newButton.ID = "CancelButton"
            newButton.CssClass = "stLink2"
            newButton.CausesValidation = False
            Dim buttonText As LiteralControl = BuildCancelTextLiteral()
            Dim parser As IParserAccessor = newButton
            parser.AddParsedSubObject(buttonText)
            Return newButton
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildContainerEndLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "</div>" & vbCrLf & vbCrLf & "        ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildResultsHeaderLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "            <div class=""title"">" & vbCrLf & "                Uploaded files in the target folder:</div>" & vbCrLf & "        ")
            newLiteral.TemplateControl = Me
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildResultsHeaderTemplate(ByVal container As Control)
            Dim headerLiteral As LiteralControl = BuildResultsHeaderLiteral()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(headerLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildResultsItemLiteral() As DataBoundLiteralControl
            Dim newLiteral As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
            newLiteral.TemplateControl = Me
            newLiteral.SetStaticString(0, vbCrLf & "            ")
            newLiteral.SetStaticString(1, vbCrLf & "            ")
            newLiteral.SetStaticString(2, vbCrLf & "            <br />" & vbCrLf & "        ")
            AddHandler newLiteral.DataBinding, AddressOf BindResultsItemLiteral
            Return newLiteral
        End Function

        Public Sub BindResultsItemLiteral(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim boundLiteral As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            item = CType(boundLiteral.BindingContainer, RepeaterItem)
            boundLiteral.SetDataBoundString(0, HttpUtility.HtmlEncode(DataBinder.Eval(item.DataItem, "FileName")))
            boundLiteral.SetDataBoundString(1, DataBinder.Eval(item.DataItem, "ContentLength").ToString() & " bytes")
        End Sub

        <DebuggerNonUserCode()>
        Private Sub BuildResultsItemTemplate(ByVal container As Control)
            Dim itemLiteral As DataBoundLiteralControl = BuildResultsItemLiteral()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(itemLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildRepeaterResults() As Repeater
            Dim newRepeater As Repeater = New Repeater()
            repeaterResults = newRepeater
            newRepeater.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildResultsHeaderTemplate))
            newRepeater.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildResultsItemTemplate))
            newRepeater.ID = "repeaterResults"
            newRepeater.Visible = False
            Return newRepeater
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildResultsSpacingLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "    ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildNoInvalidTextLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl("No invalid files")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildLabelNoInvalidResults1() As Label
            Dim newLabel As Label = New Label()
            labelNoInvalidResults1 = newLabel
            newLabel.ApplyStyleSheetSkin(Me)
            newLabel.ID = "labelNoInvalidResults1"
            newLabel.Visible = False
            CType(newLabel, IAttributeAccessor).SetAttribute("Style", "color: green;")
            Dim labelText As LiteralControl = BuildNoInvalidTextLiteral()
            Dim parser As IParserAccessor = newLabel
            parser.AddParsedSubObject(labelText)
            Return newLabel
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildInvalidResultsSpacingLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "    ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildInvalidResultsHeaderLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "            Invalid files:<br>" & vbCrLf & "        ")
            newLiteral.TemplateControl = Me
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildInvalidResultsHeaderTemplate(ByVal container As Control)
            Dim headerLiteral As LiteralControl = BuildInvalidResultsHeaderLiteral()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(headerLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildInvalidResultsItemLiteral() As DataBoundLiteralControl
            Dim newLiteral As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
            newLiteral.TemplateControl = Me
            newLiteral.SetStaticString(0, vbCrLf & "            File:" & vbCrLf & "            ")
            newLiteral.SetStaticString(1, vbCrLf & "            <br />" & vbCrLf & "            File Size:" & vbCrLf & "            ")
            newLiteral.SetStaticString(2, vbCrLf & "            <br />" & vbCrLf & "            Mime-type:" & vbCrLf & "            ")
            newLiteral.SetStaticString(3, vbCrLf & "            <br />" & vbCrLf & "            <br />" & vbCrLf & "        ")
            AddHandler newLiteral.DataBinding, AddressOf BindInvalidResultsItemLiteral
            Return newLiteral
        End Function

        Public Sub BindInvalidResultsItemLiteral(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim boundLiteral As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            item = CType(boundLiteral.BindingContainer, RepeaterItem)
            boundLiteral.SetDataBoundString(0, HttpUtility.HtmlEncode(DataBinder.Eval(item.DataItem, "FileName")))
            boundLiteral.SetDataBoundString(1, DataBinder.Eval(item.DataItem, "ContentLength").ToString() & " bytes")
            boundLiteral.SetDataBoundString(2, DataBinder.Eval(item.DataItem, "ContentType").ToString())
        End Sub

        <DebuggerNonUserCode()>
        Private Sub BuildInvalidResultsItemTemplate(ByVal container As Control)
            Dim itemLiteral As DataBoundLiteralControl = BuildInvalidResultsItemLiteral()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(itemLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildRepeaterInvalidResults1() As Repeater
            Dim newRepeater As Repeater = New Repeater()
            repeaterInvalidResults1 = newRepeater
            newRepeater.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildInvalidResultsHeaderTemplate))
            newRepeater.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildInvalidResultsItemTemplate))
            newRepeater.ID = "repeaterInvalidResults1"
            newRepeater.Visible = False
            Return newRepeater
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildValidatorsSpacingLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "    ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildAccountTypeFieldValidator() As RequiredFieldValidator
            Dim newValidator As RequiredFieldValidator = New RequiredFieldValidator()
            AccountTypeFieldValidator = newValidator
            newValidator.ApplyStyleSheetSkin(Me)
            newValidator.ID = "AccountTypeFieldValidator"
            newValidator.ControlToValidate = "AccountType"
            newValidator.Display = ValidatorDisplay.None
            newValidator.ErrorMessage = "Account Type is a required field"
            Return newValidator
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildSummarySpacingLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "    ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildValidationSummary1() As ValidationSummary
            Dim newSummary As ValidationSummary = New ValidationSummary()
            ValidationSummary1 = newSummary
            newSummary.ApplyStyleSheetSkin(Me)
            newSummary.ID = "ValidationSummary1"
            newSummary.ShowMessageBox = True
            newSummary.ShowSummary = False
            Return newSummary
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildPageEndLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "        <!-- popupmessage is used to display a message from the bottom of the screen informing the user of certain progress to their actions -->" & vbCrLf & "        " & vbCrLf & "    </div>" & vbCrLf & "        </div>" & vbCrLf & "    ")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildForm1() As HtmlForm
            Dim newForm As HtmlForm = New HtmlForm()
            form1 = newForm
            newForm.ID = "form1"
            Dim formStart As LiteralControl = BuildFormStartLiteral()
            Dim uploadLabel As Label
            Dim uploadCell As LiteralControl
            Dim upload As Telerik.Web.UI.RadUpload
            Dim validatorSpacing As LiteralControl
            Dim uploadValidator As CustomValidator
            Dim buttonBar As LiteralControl
            Dim saveLink As LinkButton
            Dim buttonSeparator As LiteralControl
            Dim cancelLink As LinkButton
            Dim containerEnd As LiteralControl
            Dim scriptManager As Telerik.Web.UI.RadScriptManager
            Dim resultsRepeater As Repeater
            Dim resultsSpacing As LiteralControl
            Dim noInvalidLabel As Label
            Dim invalidResultsSpacing As LiteralControl
            Dim invalidResultsRepeater As Repeater
            Dim validatorsSpacing As LiteralControl
            Dim accountTypeValidator As RequiredFieldValidator
            Dim summarySpacing As LiteralControl
            Dim summary As ValidationSummary
            Dim pageEnd, pageContainer As LiteralControl
            Dim titleImage As Image
            Dim introduction As LiteralControl
            Dim accountTypeLabel As Label
            Dim accountTypeCell As LiteralControl
            Dim accountTypeBox As TextBox
            Dim uploadRow As LiteralControl
            Dim parser As IParserAccessor = newForm
            parser.AddParsedSubObject(formStart)
            scriptManager = BuildRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            pageContainer = BuildPageContainerLiteral()
            parser.AddParsedSubObject(pageContainer)
            titleImage = BuildImage2()
            parser.AddParsedSubObject(titleImage)
            introduction = BuildIntroductionLiteral()
            parser.AddParsedSubObject(introduction)
            accountTypeLabel = BuildLabel2()
            parser.AddParsedSubObject(accountTypeLabel)
            accountTypeCell = BuildAccountTypeCellLiteral()
            parser.AddParsedSubObject(accountTypeCell)
            accountTypeBox = BuildAccountType()
            parser.AddParsedSubObject(accountTypeBox)
            uploadRow = BuildUploadRowLiteral()
            parser.AddParsedSubObject(uploadRow)
            uploadLabel = BuildLabel1()
            parser.AddParsedSubObject(uploadLabel)
            uploadCell = BuildUploadCellLiteral()
            parser.AddParsedSubObject(uploadCell)
            upload = BuildRadUpload1()
            parser.AddParsedSubObject(upload)
            validatorSpacing = BuildValidatorSpacingLiteral()
            parser.AddParsedSubObject(validatorSpacing)
            uploadValidator = BuildCustomValidator1()
            parser.AddParsedSubObject(uploadValidator)
            buttonBar = BuildButtonBarLiteral()
            parser.AddParsedSubObject(buttonBar)
            saveLink = BuildSaveButton()
            parser.AddParsedSubObject(saveLink)
            buttonSeparator = BuildButtonSeparatorLiteral()
            parser.AddParsedSubObject(buttonSeparator)
            cancelLink = BuildCancelButton()
            parser.AddParsedSubObject(cancelLink)
            containerEnd = BuildContainerEndLiteral()
            parser.AddParsedSubObject(containerEnd)
            resultsRepeater = BuildRepeaterResults()
            parser.AddParsedSubObject(resultsRepeater)
            resultsSpacing = BuildResultsSpacingLiteral()
            parser.AddParsedSubObject(resultsSpacing)
            noInvalidLabel = BuildLabelNoInvalidResults1()
            parser.AddParsedSubObject(noInvalidLabel)
            invalidResultsSpacing = BuildInvalidResultsSpacingLiteral()
            parser.AddParsedSubObject(invalidResultsSpacing)
            invalidResultsRepeater = BuildRepeaterInvalidResults1()
            parser.AddParsedSubObject(invalidResultsRepeater)
            validatorsSpacing = BuildValidatorsSpacingLiteral()
            parser.AddParsedSubObject(validatorsSpacing)
            accountTypeValidator = BuildAccountTypeFieldValidator()
            parser.AddParsedSubObject(accountTypeValidator)
            summarySpacing = BuildSummarySpacingLiteral()
            parser.AddParsedSubObject(summarySpacing)
            summary = BuildValidationSummary1()
            parser.AddParsedSubObject(summary)
            pageEnd = BuildPageEndLiteral()
            parser.AddParsedSubObject(pageEnd)
            Return newForm
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDocumentEndLiteral() As LiteralControl
            Dim newLiteral As LiteralControl = New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
            Return newLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildControlTree(ByVal pageControl As admin_customimages_add_aspx)
            pageControl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            InitializeCulture()
            Dim documentStart As LiteralControl = BuildDocumentStartLiteral()
            Dim pageHead As HtmlHead
            Dim bodyStart As LiteralControl
            Dim pageForm As HtmlForm
            Dim documentEnd As LiteralControl
            Dim parser As IParserAccessor = pageControl
            parser.AddParsedSubObject(documentStart)
            pageHead = BuildHead1()
            parser.AddParsedSubObject(pageHead)
            bodyStart = BuildBodyStartLiteral()
            parser.AddParsedSubObject(bodyStart)
            pageForm = BuildForm1()
            parser.AddParsedSubObject(pageForm)
            documentEnd = BuildDocumentEndLiteral()
            parser.AddParsedSubObject(documentEnd)
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(stringResource, 0)
            BuildControlTree(Me)
            AddWrappedFileDependencies(wrappedFileDependencies)
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1874349344
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
