Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class laundry_unifromrequest_aspx
        Inherits Global.Laundry_UnifromRequest
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/Laundry/UnifromRequest.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/Laundry/UnifromRequest.aspx"
                dependencies(1) = "~/Laundry/UnifromRequest.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            Dim result As HtmlTitle
            Dim ctrl As HtmlTitle = New HtmlTitle()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Uniform Request from HR/HOD"))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim result As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            ctrl.Href = "../Img/favicon.ico"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim result As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/LaundryStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim result As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim result As HtmlHead
            Dim ctrl As HtmlHead = New HtmlHead("head")
            Dim title As HtmlTitle = Me.__BuildControl__control3()
            Dim iconLink As HtmlLink, styleLink As HtmlLink, themeLink As HtmlLink
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(title)
            iconLink = Me.__BuildControl__control4()
            parser.AddParsedSubObject(iconLink)
            styleLink = Me.__BuildControl__control5()
            parser.AddParsedSubObject(styleLink)
            themeLink = Me.__BuildControl__control6()
            parser.AddParsedSubObject(themeLink)
            ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control2))
            result = ctrl
            Return result
        End Function

        Private Sub __Render__control2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            parameterContainer.Controls(3).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 0, 19646, True)
            __w.Write(cmdSave.ClientID)
            Me.WriteUTF8ResourceString(__w, 19646, 2384, True)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManger1() As ScriptManager
            Dim result As ScriptManager
            Dim ctrl As ScriptManager = New ScriptManager()
            ScriptManger1 = ctrl
            ctrl.ID = "ScriptManger1"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top:28px"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim result As UpdateProgress
            Dim ctrl As UpdateProgress = New UpdateProgress()
            divLoadMessage = ctrl
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control7))
            ctrl.ID = "divLoadMessage"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-left: 3%; width:14%")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22030, 333, True))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDate() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDate = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Size = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            ctrl.ID = "txtDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript: NewCal('txtDate', 'ddmmyyyy')")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "1")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("autofocus", "")
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:60%")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Date of Transaction")
            ctrl.MaxLength = 10
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%")
            Dim dateInput As HtmlInputText
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <div class=""SelectAll"">" & vbCrLf & "                                                "))
            dateInput = Me.__BuildControltxtDate()
            parser.AddParsedSubObject(dateInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                        "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTXTdocNo() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            TXTdocNo = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right; width:50%")
            ctrl.Disabled = True
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "2")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            ctrl.ID = "TXTdocNo"
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Document Number")
            ctrl.MaxLength = 10
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltdDoc() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            tdDoc = ctrl
            ctrl.ID = "tdDoc"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:20%")
            Dim docNoInput As HtmlInputText
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22363, 278, True))
            docNoInput = Me.__BuildControlTXTdocNo()
            parser.AddParsedSubObject(docNoInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                        "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right; width:10%")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22641, 360, True))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRDBHR() As RadioButton
            Dim result As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
            RDBHR = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.GroupName = "HRHOD"
            ctrl.AutoPostBack = True
            ctrl.Checked = True
            ctrl.Text = "HR"
            ctrl.ID = "RDBHR"
            ctrl.TabIndex = -1
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRDBHOD() As RadioButton
            Dim result As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
            RDBHOD = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.GroupName = "HRHOD"
            ctrl.AutoPostBack = True
            ctrl.Text = "HOD"
            ctrl.ID = "RDBHOD"
            ctrl.TabIndex = -1
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:10%")
            Dim hrRadio As RadioButton, hodRadio As RadioButton
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                            <div class=""SelectAll"">" & vbCrLf & "                                                "))
            hrRadio = Me.__BuildControlRDBHR()
            parser.AddParsedSubObject(hrRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hodRadio = Me.__BuildControlRDBHOD()
            parser.AddParsedSubObject(hodRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                        "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLBLhrHod() As HtmlGenericControl
            Dim result As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            LBLhrHod = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("for", "txtHRHOD")
            ctrl.ID = "LBLhrHod"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "ShowFavorite")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right; width: 10%")
            Dim hrHodLabel As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <div class=""SelectAll"">" & vbCrLf & "                                                "))
            hrHodLabel = Me.__BuildControlLBLhrHod()
            parser.AddParsedSubObject(hrHodLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                        "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtHRHOD() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtHRHOD = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            ctrl.ID = "txtHRHOD"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
            CType(ctrl, IAttributeAccessor).SetAttribute("spellcheck", "false")
            ctrl.MaxLength = 100
            CType(ctrl, IAttributeAccessor).SetAttribute("autofocus", "autofocus")
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-right:3%")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtHRHODActiveList() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            txtHRHODActiveList = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtHRHODActiveList"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtHRHODHideList() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            txtHRHODHideList = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtHRHODHideList"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 30%;")
            Dim hrHodInput As HtmlInputText
            Dim activeList As HtmlInputHidden, hideList As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <div class=""SelectAll"">" & vbCrLf & "                                                "))
            hrHodInput = Me.__BuildControltxtHRHOD()
            parser.AddParsedSubObject(hrHodInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            activeList = Me.__BuildControltxtHRHODActiveList()
            parser.AddParsedSubObject(activeList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hideList = Me.__BuildControltxtHRHODHideList()
            parser.AddParsedSubObject(hideList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                        "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As HtmlTableCellCollection)
            Dim dateLabelCell As HtmlTableCell = Me.__BuildControl__control10()
            __ctrl.Add(dateLabelCell)
            Dim dateCell As HtmlTableCell = Me.__BuildControl__control11()
            __ctrl.Add(dateCell)
            Dim docCell As HtmlTableCell = Me.__BuildControltdDoc()
            __ctrl.Add(docCell)
            Dim requestedByCell As HtmlTableCell = Me.__BuildControl__control12()
            __ctrl.Add(requestedByCell)
            Dim radioCell As HtmlTableCell = Me.__BuildControl__control13()
            __ctrl.Add(radioCell)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control14()
            __ctrl.Add(labelCell)
            Dim hrHodCell As HtmlTableCell = Me.__BuildControl__control15()
            __ctrl.Add(hrHodCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlDataEntryRow_1() As HtmlTableRow
            Dim result As HtmlTableRow
            Dim ctrl As HtmlTableRow = New HtmlTableRow()
            DataEntryRow_1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "DataEntryRow_1"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: rgb(240, 240, 240);")
            Me.__BuildControl__control9(ctrl.Cells)
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-left: 3%; width: 11%")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23001, 327, True))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRemarks() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRemarks = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtRemarks"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("spellcheck", "false")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "4")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 59.5%;")
            ctrl.MaxLength = 100
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Remarks")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            ctrl.ColSpan = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 89%")
            Dim remarksInput As HtmlInputText
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <div class=""SelectAll"">" & vbCrLf & "                                                "))
            remarksInput = Me.__BuildControltxtRemarks()
            parser.AddParsedSubObject(remarksInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & vbCrLf & "                                        "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As HtmlTableCellCollection)
            Dim remarksLabelCell As HtmlTableCell = Me.__BuildControl__control17()
            __ctrl.Add(remarksLabelCell)
            Dim remarksCell As HtmlTableCell = Me.__BuildControl__control18()
            __ctrl.Add(remarksCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlDataEntryRow_2() As HtmlTableRow
            Dim result As HtmlTableRow
            Dim ctrl As HtmlTableRow = New HtmlTableRow()
            DataEntryRow_2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "DataEntryRow_2"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: rgb(240, 240, 240);")
            Me.__BuildControl__control16(ctrl.Cells)
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDateSearch() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDateSearch = ctrl
            ctrl.Size = 20
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:86% ")
            ctrl.MaxLength = 30
            ctrl.ID = "txtDateSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "14")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript: NewCal('txtDateSearch', 'ddmmyyyy')")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Date of Transaction")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTXTdateEntrySearch() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            TXTdateEntrySearch = ctrl
            ctrl.Size = 15
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:97%")
            ctrl.MaxLength = 30
            ctrl.ID = "TXTdateEntrySearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "15")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript: NewCal('TXTdateEntrySearch', 'ddmmyyyy')")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Date of Entry")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRDBhrSearch() As RadioButton
            Dim result As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
            RDBhrSearch = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RDBhrSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            ctrl.AutoPostBack = True
            ctrl.Checked = True
            ctrl.GroupName = "NSD"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 5px; color: black;")
            ctrl.TabIndex = -1
            ctrl.Text = "Requested by HR"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRDBhodSearch() As RadioButton
            Dim result As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
            RDBhodSearch = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RDBhodSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            ctrl.AutoPostBack = True
            ctrl.GroupName = "NSD"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 5px; color: black;")
            ctrl.TabIndex = -1
            ctrl.Text = "Requested by HOD"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtHRHODSearch() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtHRHODSearch = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:40%")
            ctrl.MaxLength = 30
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtHRHODSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "16")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("spellcheck", "false")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("autofocus", "autofocus")
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtHRHODActiveListSearch() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            txtHRHODActiveListSearch = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtHRHODActiveListSearch"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtHRHODHideListSearch() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            txtHRHODHideListSearch = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtHRHODHideListSearch"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtdocSearchNo() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtdocSearchNo = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:85%")
            ctrl.MaxLength = 30
            ctrl.ID = "txtdocSearchNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Doc#")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "17")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch() As Button
            Dim result As Button
            Dim ctrl As Button = New Button()
            btnSearch = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnSearch"
            ctrl.CssClass = "NewButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "cursor: pointer;width:48%")
            ctrl.TabIndex = 18
            ctrl.Text = "Search[Alt+R]"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClose() As Button
            Dim result As Button
            Dim ctrl As Button = New Button()
            btnClose = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnClose"
            ctrl.CssClass = "NewButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "cursor: pointer;width:48%")
            ctrl.TabIndex = 19
            ctrl.Text = "Close[Alt+O]"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTxtInit() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            TxtInit = ctrl
            ctrl.ID = "TxtInit"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "size: 10; width: 36px;")
            ctrl.Name = "TxtInit"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: rgb(240, 240, 240);")
            Dim dateSearchInput As HtmlInputText
            Dim closeButton As Button
            Dim initHidden As HtmlInputHidden
            Dim dateEntrySearchInput As HtmlInputText
            Dim hrSearchRadio As RadioButton, hodSearchRadio As RadioButton
            Dim hrHodSearchInput As HtmlInputText
            Dim activeListSearch As HtmlInputHidden, hideListSearch As HtmlInputHidden
            Dim docSearchInput As HtmlInputText
            Dim searchButton As Button
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23328, 476, True))
            dateSearchInput = Me.__BuildControltxtDateSearch()
            parser.AddParsedSubObject(dateSearchInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                    <td style=""width:12%;"" nowrap>" & vbCrLf & "                                                        "))
            dateEntrySearchInput = Me.__BuildControlTXTdateEntrySearch()
            parser.AddParsedSubObject(dateEntrySearchInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                    <td style=""width:46%;text-align:center"">" & vbCrLf & "                                                        "))
            hrSearchRadio = Me.__BuildControlRDBhrSearch()
            parser.AddParsedSubObject(hrSearchRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            hodSearchRadio = Me.__BuildControlRDBhodSearch()
            parser.AddParsedSubObject(hodSearchRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                      " & vbCrLf & "                                                        "))
            hrHodSearchInput = Me.__BuildControltxtHRHODSearch()
            parser.AddParsedSubObject(hrHodSearchInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            activeListSearch = Me.__BuildControltxtHRHODActiveListSearch()
            parser.AddParsedSubObject(activeListSearch)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            hideListSearch = Me.__BuildControltxtHRHODHideListSearch()
            parser.AddParsedSubObject(hideListSearch)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                    <td style=""width:7% "">" & vbCrLf & "                                                        "))
            docSearchInput = Me.__BuildControltxtdocSearchNo()
            parser.AddParsedSubObject(docSearchInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                    <td style=""width:20%"">" & vbCrLf & vbCrLf & "                                                        "))
            searchButton = Me.__BuildControlbtnSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            closeButton = Me.__BuildControlbtnClose()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            initHidden = Me.__BuildControlTxtInit()
            parser.AddParsedSubObject(initHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                                </table>" & vbCrLf & "                                                "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(ByVal __ctrl As HtmlTableCellCollection)
            Dim searchCell As HtmlTableCell = Me.__BuildControl__control20()
            __ctrl.Add(searchCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlSearchROW() As HtmlTableRow
            Dim result As HtmlTableRow
            Dim ctrl As HtmlTableRow = New HtmlTableRow()
            SearchROW = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SearchROW"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "search LGBorder LGShadow ")
            Me.__BuildControl__control19(ctrl.Cells)
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.White
            __ctrl.CssClass = "TableData FS11"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control24(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(243, 243, 243)
            __ctrl.Height = New Unit(30, UnitType.Pixel)
            __ctrl.Font.Size = New FontUnit(New Unit(12, UnitType.Pixel))
            __ctrl.CssClass = "grdHeader"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control25(ByVal __ctrl As PagerSettings)
            __ctrl.FirstPageText = "First"
            __ctrl.LastPageText = "Last"
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As BoundField
            Dim result As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "DocNo"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            field.HeaderText = "Doc#"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            field.ItemStyle.Width = New Unit(3, UnitType.Percentage)
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As BoundField
            Dim result As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "HRHOD"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.HeaderText = "HR/HOD"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As BoundField
            Dim result As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "HRHODName"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.HeaderText = "HR/HOD Name"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As BoundField
            Dim result As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "NoDepartments"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            field.HeaderText = "No. of Departments Included"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As BoundField
            Dim result As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "NoEmployees"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            field.HeaderText = "No. of Employees Included"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As BoundField
            Dim result As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "NoUniformTypes"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            field.HeaderText = "No. of Uniform Types"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As BoundField
            Dim result As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "TotalUniforms"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            field.HeaderText = "Total No. of Uniforms"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As BoundField
            Dim result As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "ReferenceDate"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.HeaderText = "Reference Date"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As BoundField
            Dim result As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "EntryDate"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.HeaderText = "Entry Date"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As Button
            Dim result As Button
            Dim ctrl As Button = New Button()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnIssue"
            ctrl.CommandName = "Issue"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top:1px")
            ctrl.CssClass = "NewButton"
            ctrl.Text = "Issue"
            ctrl.Width = New Unit(100, UnitType.Percentage)
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control39
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As IDataItemContainer
            Dim target As Button = CType(sender, Button)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.CommandArgument = System.Convert.ToString(DataBinder.Eval(container, "DataItem.DocNo"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(ByVal __ctrl As Control)
            Dim issueButton As Button
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            "))
            issueButton = Me.__BuildControl__control39()
            parser.AddParsedSubObject(issueButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            " & vbCrLf & "                                                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As TemplateField
            Dim result As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control38), Nothing)
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            field.HeaderText = "Issue"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            field.ItemStyle.Width = New Unit(5, UnitType.Percentage)
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "imgEdit"
            ctrl.CssClass = "NewButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top:1px;padding:3px")
            ctrl.CommandName = "EditItem"
            ctrl.ImageUrl = "../img/Edit.png"
            ctrl.ToolTip = "Edit"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control42
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As IDataItemContainer
            Dim target As ImageButton = CType(sender, ImageButton)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.CommandArgument = System.Convert.ToString(DataBinder.Eval(container, "DataItem.DocNo"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As Control)
            Dim editButton As ImageButton
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            "))
            editButton = Me.__BuildControl__control42()
            parser.AddParsedSubObject(editButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control43(ByVal __ctrl As TableItemStyle)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control44(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As TemplateField
            Dim result As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control41), Nothing)
            field.ItemStyle.Width = New Unit(5, UnitType.Percentage)
            Me.__BuildControl__control43(field.HeaderStyle)
            Me.__BuildControl__control44(field.ItemStyle)
            result = field
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As DataControlFieldCollection)
            Dim docNoField As BoundField = Me.__BuildControl__control28()
            __ctrl.Add(docNoField)
            Dim issueField As TemplateField, editField As TemplateField
            Dim hrHodField As BoundField = Me.__BuildControl__control29()
            __ctrl.Add(hrHodField)
            Dim hrHodNameField As BoundField = Me.__BuildControl__control30()
            __ctrl.Add(hrHodNameField)
            Dim departmentsField As BoundField = Me.__BuildControl__control31()
            __ctrl.Add(departmentsField)
            Dim employeesField As BoundField = Me.__BuildControl__control32()
            __ctrl.Add(employeesField)
            Dim uniformTypesField As BoundField = Me.__BuildControl__control33()
            __ctrl.Add(uniformTypesField)
            Dim totalUniformsField As BoundField = Me.__BuildControl__control34()
            __ctrl.Add(totalUniformsField)
            Dim referenceDateField As BoundField = Me.__BuildControl__control35()
            __ctrl.Add(referenceDateField)
            Dim entryDateField As BoundField = Me.__BuildControl__control36()
            __ctrl.Add(entryDateField)
            issueField = Me.__BuildControl__control37()
            __ctrl.Add(issueField)
            editField = Me.__BuildControl__control40()
            __ctrl.Add(editField)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlgrdList() As GridView
            Dim result As GridView
            Dim ctrl As GridView = New GridView()
            grdList = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "grdList"
            ctrl.BorderStyle = BorderStyle.None
            ctrl.CellSpacing = 0
            ctrl.CellPadding = 0
            ctrl.AllowPaging = False
            ctrl.AutoGenerateColumns = False
            ctrl.CssClass = "CommonTable dataTable"
            ctrl.PageSize = 10
            ctrl.GridLines = GridLines.None
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100%")
            ctrl.ShowHeader = True
            ctrl.ShowHeaderWhenEmpty = True
            Me.__BuildControl__control23(ctrl.RowStyle)
            Me.__BuildControl__control24(ctrl.HeaderStyle)
            Me.__BuildControl__control25(ctrl.PagerSettings)
            Me.__BuildControl__control26(ctrl.PagerStyle)
            Me.__BuildControl__control27(ctrl.Columns)
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSearchListGridDiv() As HtmlGenericControl
            Dim result As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            SearchListGridDiv = ctrl
            ctrl.ID = "SearchListGridDiv"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "box-shadow: rgb(136, 136, 136) 5px 5px 5px;")
            Dim grid As GridView
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            " & vbCrLf & "                                                            "))
            grid = Me.__BuildControlgrdList()
            parser.AddParsedSubObject(grid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            Dim gridDiv As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23804, 334, True))
            gridDiv = Me.__BuildControlSearchListGridDiv()
            parser.AddParsedSubObject(gridDiv)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24138, 258, True))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As HtmlTableCellCollection)
            Dim gridCell As HtmlTableCell = Me.__BuildControl__control22()
            __ctrl.Add(gridCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlSearchROWcontent() As HtmlTableRow
            Dim result As HtmlTableRow
            Dim ctrl As HtmlTableRow = New HtmlTableRow()
            SearchROWcontent = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SearchROWcontent"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "search")
            Me.__BuildControl__control21(ctrl.Cells)
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnMode() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hdnMode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnMode"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control46(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24396, 1974, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                <tr  style="""">" & vbCrLf & "                                                    <td style="" width: 2%;text-align :center "">" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control48
            result = ctrl
            Return result
        End Function

        Public Sub __DataBind__control48(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            item = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(item.DataItem("SLno"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSLno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control49
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control49(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("SLno"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As Label
            Dim result As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LBLDeptName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control50
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As Label = CType(sender, Label)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Text = System.Convert.ToString(item.DataItem("DeptName"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDeptName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control51
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control51(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("DeptName"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDeptCode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control52
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control52(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("DeptCode"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As Label
            Dim result As Label
            Dim ctrl As Label = New Label()
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LBLempName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control54
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control54(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As Label = CType(sender, Label)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Text = System.Convert.ToString(item.DataItem("EmpName"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidEmpName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control55
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control55(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("EmpName"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidEmpCode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control56
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control56(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("EmpCode"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            ctrl.TemplateControl = Me
            ctrl.ID = "TCemp"
            ctrl.Align = "left"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 26%")
            Dim empNameLabel As Label
            Dim empNameHidden As HtmlInputHidden, empCodeHidden As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            empNameLabel = Me.__BuildControl__control54()
            parser.AddParsedSubObject(empNameLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            empNameHidden = Me.__BuildControl__control55()
            parser.AddParsedSubObject(empNameHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            empCodeHidden = Me.__BuildControl__control56()
            parser.AddParsedSubObject(empCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                    <td align=""left""  style=""width: 28%"">" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control57
            result = ctrl
            Return result
        End Function

        Public Sub __DataBind__control57(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            item = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(item.DataItem("ItemName"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidItemName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control58
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control58(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("ItemName"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidItemCode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control59
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control59(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("ItemCode"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td align=""center""  style=""width: 10%;text-align :center "">" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control60
            result = ctrl
            Return result
        End Function

        Public Sub __DataBind__control60(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            item = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(item.DataItem("Qty"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidQty"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control61
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control61(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("Qty"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidEdit"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control62
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control62(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("EditMode"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidRemove"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control63
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control63(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("RemoveMode"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSaved"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control64
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control64(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(item.DataItem("SaveMode"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "imgEdit"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px; height: 18px; margin-top: 1px;")
            ctrl.CssClass = "NewButton"
            ctrl.ImageUrl = "../Img/Edit.png"
            ctrl.ToolTip = "Edit Row"
            ctrl.CommandName = "EditRow"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control65
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control65(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As ImageButton = CType(sender, ImageButton)
            item = CType(target.BindingContainer, RepeaterItem)
            target.CommandArgument = System.Convert.ToString(item.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "imgDelete"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px; height: 18px; margin-top: 1px;")
            ctrl.CssClass = "NewButton"
            ctrl.ImageUrl = "../Img/boxclose.png"
            ctrl.ToolTip = "Delete Row"
            ctrl.CommandName = "DeleteRow"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control66
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control66(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As RepeaterItem
            Dim target As ImageButton = CType(sender, ImageButton)
            item = CType(target.BindingContainer, RepeaterItem)
            target.CommandArgument = System.Convert.ToString(item.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control47(ByVal __ctrl As Control)
            Dim slnoLiteral As DataBoundLiteralControl = Me.__BuildControl__control48()
            Dim qtyLiteral As DataBoundLiteralControl
            Dim qtyHidden As HtmlInputHidden, editHidden As HtmlInputHidden, removeHidden As HtmlInputHidden, savedHidden As HtmlInputHidden
            Dim editButton As ImageButton, deleteButton As ImageButton
            Dim slnoHidden As HtmlInputHidden
            Dim deptNameLabel As Label
            Dim deptNameHidden As HtmlInputHidden, deptCodeHidden As HtmlInputHidden
            Dim employeeCell As HtmlTableCell
            Dim itemNameLiteral As DataBoundLiteralControl
            Dim itemNameHidden As HtmlInputHidden, itemCodeHidden As HtmlInputHidden
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(slnoLiteral)
            slnoHidden = Me.__BuildControl__control49()
            parser.AddParsedSubObject(slnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td align=""left"" style=""width: 26%"">" & vbCrLf & "                                                        "))
            deptNameLabel = Me.__BuildControl__control50()
            parser.AddParsedSubObject(deptNameLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            deptNameHidden = Me.__BuildControl__control51()
            parser.AddParsedSubObject(deptNameHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            deptCodeHidden = Me.__BuildControl__control52()
            parser.AddParsedSubObject(deptCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    "))
            employeeCell = Me.__BuildControl__control53()
            parser.AddParsedSubObject(employeeCell)
            itemNameLiteral = Me.__BuildControl__control57()
            parser.AddParsedSubObject(itemNameLiteral)
            itemNameHidden = Me.__BuildControl__control58()
            parser.AddParsedSubObject(itemNameHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            itemCodeHidden = Me.__BuildControl__control59()
            parser.AddParsedSubObject(itemCodeHidden)
            qtyLiteral = Me.__BuildControl__control60()
            parser.AddParsedSubObject(qtyLiteral)
            qtyHidden = Me.__BuildControl__control61()
            parser.AddParsedSubObject(qtyHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td  style=""width: 4%"" align=""right"" >" & vbCrLf & "                                                        "))
            editHidden = Me.__BuildControl__control62()
            parser.AddParsedSubObject(editHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            removeHidden = Me.__BuildControl__control63()
            parser.AddParsedSubObject(removeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            savedHidden = Me.__BuildControl__control64()
            parser.AddParsedSubObject(savedHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            editButton = Me.__BuildControl__control65()
            parser.AddParsedSubObject(editButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td  style=""width: 4%"" nowrap>" & vbCrLf & "                                                        "))
            deleteButton = Me.__BuildControl__control66()
            parser.AddParsedSubObject(deleteButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As TextBox
            Dim result As TextBox
            Dim ctrl As TextBox = New TextBox()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            ctrl.ID = "txtDEPT"
            CType(ctrl, IAttributeAccessor).SetAttribute("HeaderStyle-HorizontalAlign", "left")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("spellcheck", "false")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Department")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: left; width: 93%; ;")
            CType(ctrl, IAttributeAccessor).SetAttribute("size", "38")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtDEPTactiveList"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtDEPThideList"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As TextBox
            Dim result As TextBox
            Dim ctrl As TextBox = New TextBox()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            ctrl.ID = "txtEMP"
            CType(ctrl, IAttributeAccessor).SetAttribute("HeaderStyle-HorizontalAlign", "left")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("spellcheck", "false")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Employee")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: left; width: 93%; padding-right: 2px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("size", "38")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtEMPactiveList"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control73() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtEMPhideList"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As TextBox
            Dim result As TextBox
            Dim ctrl As TextBox = New TextBox()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            ctrl.ID = "txtITEMS"
            CType(ctrl, IAttributeAccessor).SetAttribute("HeaderStyle-HorizontalAlign", "left")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("spellcheck", "false")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Item Name")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: left; width: 94%; padding-right: 2px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("size", "38")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtITEMactiveList"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtITEMhideList"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control77() As TextBox
            Dim result As TextBox
            Dim ctrl As TextBox = New TextBox()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtQTY"
            CType(ctrl, IAttributeAccessor).SetAttribute("HeaderStyle-HorizontalAlign", "right")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "two-digits Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Quantity")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: center; width: 93%; padding-right: 2px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("AutoComplete", "Off")
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("size", "5")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ImageUrl = "../Img/OK.png"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px; height: 18px; margin-top: 1px;")
            ctrl.CommandName = "AddRow"
            ctrl.CssClass = "NewButton"
            ctrl.ID = "imgAdd"
            ctrl.ToolTip = "Add Item"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFootItemSlno"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ImageUrl = "../img/boxclose.png"
            ctrl.ID = "imgClear"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px; height: 18px; margin-top: 1px;")
            ctrl.CommandName = "ClearRow"
            ctrl.CssClass = "NewButton"
            ctrl.ToolTip = "Clear"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control67(ByVal __ctrl As Control)
            Dim deptInput As TextBox, qtyInput As TextBox
            Dim addButton As ImageButton
            Dim footItemSlnoHidden As HtmlInputHidden
            Dim clearButton As ImageButton
            Dim deptActiveList As HtmlInputHidden, deptHideList As HtmlInputHidden
            Dim empInput As TextBox
            Dim empActiveList As HtmlInputHidden, empHideList As HtmlInputHidden
            Dim itemsInput As TextBox
            Dim itemActiveList As HtmlInputHidden, itemHideList As HtmlInputHidden
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26370, 416, True))
            deptInput = Me.__BuildControl__control68()
            parser.AddParsedSubObject(deptInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            deptActiveList = Me.__BuildControl__control69()
            parser.AddParsedSubObject(deptActiveList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            deptHideList = Me.__BuildControl__control70()
            parser.AddParsedSubObject(deptHideList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td  nowrap style=""text-align: left; width:26%"">" & vbCrLf & "                                                        "))
            empInput = Me.__BuildControl__control71()
            parser.AddParsedSubObject(empInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            empActiveList = Me.__BuildControl__control72()
            parser.AddParsedSubObject(empActiveList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            empHideList = Me.__BuildControl__control73()
            parser.AddParsedSubObject(empHideList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td  nowrap style=""text-align: left; width:28%"">" & vbCrLf & "                                                        "))
            itemsInput = Me.__BuildControl__control74()
            parser.AddParsedSubObject(itemsInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            itemActiveList = Me.__BuildControl__control75()
            parser.AddParsedSubObject(itemActiveList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            itemHideList = Me.__BuildControl__control76()
            parser.AddParsedSubObject(itemHideList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td nowrap style=""text-align: center; width:10%"">" & vbCrLf & "                                                        "))
            qtyInput = Me.__BuildControl__control77()
            parser.AddParsedSubObject(qtyInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""4%"" align=""right"" nowrap>" & vbCrLf & "                                                        "))
            addButton = Me.__BuildControl__control78()
            parser.AddParsedSubObject(addButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width=""4%"" nowrap>" & vbCrLf & "                                                        "))
            footItemSlnoHidden = Me.__BuildControl__control79()
            parser.AddParsedSubObject(footItemSlnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                        "))
            clearButton = Me.__BuildControl__control80()
            parser.AddParsedSubObject(clearButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26786, 331, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlrptItemSelection() As Repeater
            Dim result As Repeater
            Dim ctrl As Repeater = New Repeater()
            rptItemSelection = ctrl
            ctrl.TemplateControl = Me
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control46))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control47))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control67))
            ctrl.ID = "rptItemSelection"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(ByVal __ctrl As Control)
            Dim modeHidden As HtmlInputHidden
            Dim itemRepeater As Repeater
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <div id=""divItemSelection"" style=""height: 100%; margin-top: 0px;"">" & vbCrLf & "                                        "))
            modeHidden = Me.__BuildControlhdnMode()
            parser.AddParsedSubObject(modeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            itemRepeater = Me.__BuildControlrptItemSelection()
            parser.AddParsedSubObject(itemRepeater)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </div>" & vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupdPanel1() As UpdatePanel
            Dim result As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            updPanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control45))
            ctrl.ID = "updPanel1"
            ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            ' Mono's UpdatePanel has no IAttributeAccessor and the cast aborts the process: css/LaundryStyle.css gives this style.
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivRepeater() As HtmlGenericControl
            Dim result As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            divRepeater = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divRepeater"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; box-sizing: border-box;margin-top:1px")
            Dim panel As UpdatePanel
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            panel = Me.__BuildControlupdPanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLBLmsg() As Label
            Dim result As Label
            Dim ctrl As Label = New Label()
            LBLmsg = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LBLmsg"
            ctrl.Visible = False
            ctrl.ForeColor = System.Drawing.Color.Green
            ctrl.Font.Size = New FontUnit(New Unit(12, UnitType.Point))
            ctrl.Text = ""
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            Dim entryRow1 As HtmlTableRow, entryRow2 As HtmlTableRow, searchRow As HtmlTableRow, searchContentRow As HtmlTableRow
            Dim repeaterDiv As HtmlGenericControl
            Dim messageLabel As Label
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27117, 456, True))
            entryRow1 = Me.__BuildControlDataEntryRow_1()
            parser.AddParsedSubObject(entryRow1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            entryRow2 = Me.__BuildControlDataEntryRow_2()
            parser.AddParsedSubObject(entryRow2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            searchRow = Me.__BuildControlSearchROW()
            parser.AddParsedSubObject(searchRow)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            searchContentRow = Me.__BuildControlSearchROWcontent()
            parser.AddParsedSubObject(searchContentRow)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </table>" & vbCrLf & "                            </div>" & vbCrLf & "                        </div>" & vbCrLf & "                        "))
            repeaterDiv = Me.__BuildControldivRepeater()
            parser.AddParsedSubObject(repeaterDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & vbCrLf & "                    "))
            messageLabel = Me.__BuildControlLBLmsg()
            parser.AddParsedSubObject(messageLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim result As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
            ctrl.ID = "UpdatePanel1"
            ' Mono's UpdatePanel has no IAttributeAccessor and the cast aborts the process: css/LaundryStyle.css gives this style.
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdSave() As Button
            Dim result As Button
            Dim ctrl As Button = New Button()
            cmdSave = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdSave"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px; cursor: pointer;")
            ctrl.Text = "Save[Alt+S]"
            ctrl.TabIndex = 10
            ctrl.CssClass = "NewButton"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdCancel() As Button
            Dim result As Button
            Dim ctrl As Button = New Button()
            cmdCancel = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdCancel"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px; cursor: pointer;")
            ctrl.TabIndex = 11
            ctrl.Text = "Cancel[Alt+L]"
            ctrl.CssClass = "NewButton"
            ctrl.UseSubmitBehavior = False
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdSearch() As Button
            Dim result As Button
            Dim ctrl As Button = New Button()
            cmdSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px; cursor: pointer;")
            ctrl.TabIndex = 12
            ctrl.Text = "Search[Alt+R]"
            ctrl.CssClass = "NewButton"
            ctrl.UseSubmitBehavior = False
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdClose() As Button
            Dim result As Button
            Dim ctrl As Button = New Button()
            cmdClose = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdClose"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px; cursor: pointer;")
            ctrl.Text = "Close[Alt+O]"
            ctrl.TabIndex = 13
            ctrl.CssClass = "NewButton"
            ctrl.UseSubmitBehavior = False
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control81(ByVal __ctrl As Control)
            Dim saveButton As Button, cancelButton As Button, searchButton As Button, closeButton As Button
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "             <table width=""100%"" border=""0"" cellspacing=""0"" cellpadding=""2"" style=""height: 100%;"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td style=""float: right; margin-right: 2%;"">" & vbCrLf & "                        "))
            saveButton = Me.__BuildControlcmdSave()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            cancelButton = Me.__BuildControlcmdCancel()
            parser.AddParsedSubObject(cancelButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            searchButton = Me.__BuildControlcmdSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            closeButton = Me.__BuildControlcmdClose()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "            </table>" & vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control83() As AsyncPostBackTrigger
            Dim result As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "cmdSave"
            trigger.EventName = "Click"
            result = trigger
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control84() As AsyncPostBackTrigger
            Dim result As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "cmdCancel"
            trigger.EventName = "Click"
            result = trigger
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control85() As AsyncPostBackTrigger
            Dim result As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "cmdSearch"
            trigger.EventName = "Click"
            result = trigger
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As AsyncPostBackTrigger
            Dim result As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "cmdClose"
            trigger.EventName = "Click"
            result = trigger
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control82(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim saveTrigger As AsyncPostBackTrigger = Me.__BuildControl__control83()
            __ctrl.Add(saveTrigger)
            Dim cancelTrigger As AsyncPostBackTrigger = Me.__BuildControl__control84()
            __ctrl.Add(cancelTrigger)
            Dim searchTrigger As AsyncPostBackTrigger = Me.__BuildControl__control85()
            __ctrl.Add(searchTrigger)
            Dim closeTrigger As AsyncPostBackTrigger = Me.__BuildControl__control86()
            __ctrl.Add(closeTrigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel2() As UpdatePanel
            Dim result As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel2 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control81))
            ctrl.ID = "UpdatePanel2"
            ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            ' Mono's UpdatePanel has no IAttributeAccessor and the cast aborts the process: css/LaundryStyle.css gives this style.
            Me.__BuildControl__control82(ctrl.Triggers)
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivFooterTools() As HtmlGenericControl
            Dim result As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            divFooterTools = ctrl
            ctrl.ID = "divFooterTools"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "position: fixed;  bottom: 2px; left: 0px; background-color: #f1f1f1; width: 100%; padding: 10px; overflow: hidden;")
            Dim panel As UpdatePanel
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            panel = Me.__BuildControlUpdatePanel2()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim result As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim scriptManager As ScriptManager
            Dim progress As UpdateProgress
            Dim mainPanel As UpdatePanel
            Dim footer As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            scriptManager = Me.__BuildControlScriptManger1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        " & vbCrLf & "        <div id=""SummaryDiv"" style=""width: 100%; padding: 1px; box-sizing: border-box;"">" & vbCrLf & "           "))
            progress = Me.__BuildControldivLoadMessage()
            parser.AddParsedSubObject(progress)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27573, 669, True))
            mainPanel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(mainPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        "))
            footer = Me.__BuildControldivFooterTools()
            parser.AddParsedSubObject(footer)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As laundry_unifromrequest_aspx)
            Me.InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = Me.__BuildControl__control2()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body onload=""forFocusingCursor()"">" & vbCrLf & "    "))
            form = Me.__BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1369989538
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
