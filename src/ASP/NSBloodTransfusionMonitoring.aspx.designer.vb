Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Public Class ns_nsbloodtransfusionmonitoring_aspx
        Inherits Global.NS_NSBloodTransfusionMonitoring
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/NS/NSBloodTransfusionMonitoring.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/NS/NSBloodTransfusionMonitoring.aspx"
                dependencies(1) = "~/NS/NSBloodTransfusionMonitoring.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As New ScriptManager()
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control2(__ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""divNormalMessage"">" & vbCrLf & "                        Processing.. Please Wait..." & vbCrLf & "                    </div>" & vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim ctrl As New UpdateProgress()
            divLoadMessage = ctrl
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
            ctrl.ID = "divLoadMessage"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlreasontxt() As HtmlTextArea
            Dim ctrl As New HtmlTextArea()
            reasontxt = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("maxlength", "100")
            ctrl.ID = "reasontxt"
            ctrl.Rows = 4
            ctrl.Cols = 7
            attributes.SetAttribute("style", "width: 90%")
            attributes.SetAttribute("class", "Mandatory")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlbtnSubmit() As HtmlInputSubmit
            Dim ctrl As New HtmlInputSubmit()
            btnSubmit = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "submit")
            ctrl.ID = "btnSubmit"
            attributes.SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlhidreason() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidreason = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "hidden")
            ctrl.ID = "hidreason"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControldivLbl_pId() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            divLbl_pId = ctrl
            ctrl.ID = "divLbl_pId"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControldivLbl_PatientName() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            divLbl_PatientName = ctrl
            ctrl.ID = "divLbl_PatientName"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlDivLbl_Doctor_Name() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            DivLbl_Doctor_Name = ctrl
            ctrl.ID = "DivLbl_Doctor_Name"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControldivLbl_IpNo() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            divLbl_IpNo = ctrl
            ctrl.ID = "divLbl_IpNo"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControldivLbl_AdmitDate() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            divLbl_AdmitDate = ctrl
            ctrl.ID = "divLbl_AdmitDate"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControldivLbl_NursingStation() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            divLbl_NursingStation = ctrl
            ctrl.ID = "divLbl_NursingStation"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControldivLbl_RoomType() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            divLbl_RoomType = ctrl
            ctrl.ID = "divLbl_RoomType"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlDiv_Room() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div_Room = ctrl
            ctrl.ID = "Div_Room"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControldivLbl_BedNo() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            divLbl_BedNo = ctrl
            ctrl.ID = "divLbl_BedNo"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("style", "font-weight: bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlPatinetInfoLeftContainer() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            PatinetInfoLeftContainer = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "PatinetInfoLeftContainer"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box; background-color: rgb(240,240,240); color: black; padding: 10px;")
            attributes.SetAttribute("class", "LGBorder")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 261, True))
            parser.AddParsedSubObject(__BuildControldivLbl_pId())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Patient Name" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControldivLbl_PatientName())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & vbCrLf & "                                <td>Doctor" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControlDivLbl_Doctor_Name())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(261, 265, True))
            parser.AddParsedSubObject(__BuildControldivLbl_IpNo())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Admission Date" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControldivLbl_AdmitDate())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                                <td>Nursing Station" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControldivLbl_NursingStation())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(526, 341, True))
            parser.AddParsedSubObject(__BuildControldivLbl_RoomType())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                                <td>Room" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControlDiv_Room())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Bed" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControldivLbl_BedNo())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control3(__ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(867, 289, True))
            parser.AddParsedSubObject(__BuildControlPatinetInfoLeftContainer())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control3))
            ctrl.ID = "UpdatePanel1"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtbagno() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtbagno = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtbagno"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("class", "Mandatory")
            attributes.SetAttribute("autocomplete", "off")
            attributes.SetAttribute("style", "width: 100px; box-sizing: border-box")
            attributes.SetAttribute("placeholder", "Bag No")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlhidBagBumber() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidBagBumber = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "hidden")
            ctrl.ID = "hidBagBumber"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtDateofExpiry() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtDateofExpiry = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("style", "border: 1px solid #898A8B; width: 100px; box-sizing: border-box")
            ctrl.ID = "txtDateofExpiry"
            ctrl.MaxLength = 6
            attributes.SetAttribute("class", "bedshift_popup_txt2")
            ctrl.Disabled = True
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtblood() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtblood = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("style", "border: 1px solid #898A8B; width: 100px; box-sizing: border-box")
            ctrl.ID = "txtblood"
            ctrl.MaxLength = 6
            attributes.SetAttribute("class", "bedshift_popup_txt2")
            ctrl.Disabled = True
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlhidbagblodgroup() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidbagblodgroup = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "hidden")
            ctrl.ID = "hidbagblodgroup"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlhidslnosearch() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidslnosearch = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "hidden")
            ctrl.ID = "hidslnosearch"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtDateofcollection() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtDateofcollection = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.ID = "txtDateofcollection"
            ctrl.MaxLength = 6
            attributes.SetAttribute("class", "bedshift_popup_txt2")
            ctrl.Disabled = True
            attributes.SetAttribute("style", "border: 1px solid #898A8B; width: 100px; box-sizing: border-box")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtBloodGroup() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtBloodGroup = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.ID = "txtBloodGroup"
            attributes.SetAttribute("style", "width: 17%; box-sizing: border-box; margin-left: 53px; margin-top: 6px")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlhidBloodGroup() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidBloodGroup = ctrl
            ctrl.ID = "hidBloodGroup"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlhdnrrslno() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnrrslno = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "hidden")
            ctrl.ID = "hdnrrslno"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlhdnbmslno() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnbmslno = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "hidden")
            ctrl.ID = "hdnbmslno"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control6() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "Yes"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control7() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "No"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control8() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Selected = True
            item.Text = "None"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control5(__ctrl As ListItemCollection)
            Dim yesItem As ListItem = __BuildControl__control6()
            __ctrl.Add(yesItem)
            Dim noItem As ListItem = __BuildControl__control7()
            __ctrl.Add(noItem)
            Dim noneItem As ListItem = __BuildControl__control8()
            __ctrl.Add(noneItem)
        End Sub

        <DebuggerNonUserCode>
        Private Function __BuildControlRBtn_Consent() As RadioButtonList
            Dim ctrl As New RadioButtonList()
            RBtn_Consent = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RBtn_Consent"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            __BuildControl__control5(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlDiv1() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div1 = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("class", "")
            ctrl.ID = "Div1"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box; float: left")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                            <h1 class=""SubText"" style=""float: left;"">Blood Group</h1>" & vbCrLf & "                                            " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(__BuildControltxtBloodGroup())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(__BuildControlhidBloodGroup())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(__BuildControlhdnrrslno())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(__BuildControlhdnbmslno())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1156, 288, True))
            parser.AddParsedSubObject(__BuildControlRBtn_Consent())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlchkchills() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkchills = ctrl
            ctrl.ID = "chkchills"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            attributes.SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlchkhypotension() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkhypotension = ctrl
            ctrl.ID = "chkhypotension"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            attributes.SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlchkpainatsitetransfusion() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkpainatsitetransfusion = ctrl
            ctrl.ID = "chkpainatsitetransfusion"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            attributes.SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlchkfever() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkfever = ctrl
            ctrl.ID = "chkfever"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            attributes.SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlchkshock() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkshock = ctrl
            ctrl.ID = "chkshock"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            attributes.SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlchkdyspnoea() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkdyspnoea = ctrl
            ctrl.ID = "chkdyspnoea"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            attributes.SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlchkurticaria() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkurticaria = ctrl
            ctrl.ID = "chkurticaria"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            attributes.SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlchkhemoglobinuria() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkhemoglobinuria = ctrl
            ctrl.ID = "chkhemoglobinuria"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            attributes.SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlchkoligura() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkoligura = ctrl
            ctrl.ID = "chkoligura"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "checkbox")
            ctrl.Value = "0"
            attributes.SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlDiv6() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div6 = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("class", "bedshift_popup_lft")
            ctrl.ID = "Div6"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box; float: left")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1444, 641, True))
            parser.AddParsedSubObject(__BuildControlchkchills())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2085, 516, True))
            parser.AddParsedSubObject(__BuildControlchkhypotension())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2601, 535, True))
            parser.AddParsedSubObject(__BuildControlchkpainatsitetransfusion())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3136, 686, True))
            parser.AddParsedSubObject(__BuildControlchkfever())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3822, 527, True))
            parser.AddParsedSubObject(__BuildControlchkshock())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4349, 517, True))
            parser.AddParsedSubObject(__BuildControlchkdyspnoea())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4866, 647, True))
            parser.AddParsedSubObject(__BuildControlchkurticaria())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5513, 531, True))
            parser.AddParsedSubObject(__BuildControlchkhemoglobinuria())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6044, 526, True))
            parser.AddParsedSubObject(__BuildControlchkoligura())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6570, 614, True))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtTypeofBloodComponent() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtTypeofBloodComponent = ctrl
            ctrl.ID = "txtTypeofBloodComponent"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("autocomplete", "off")
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box; float: left")
            attributes.SetAttribute("placeholder", "Type of Blood Component")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlhidbloodcomponent() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidbloodcomponent = ctrl
            ctrl.ID = "hidbloodcomponent"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlhdnbloodgroupcode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnbloodgroupcode = ctrl
            ctrl.ID = "hdnbloodgroupcode"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlhdnedit() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnedit = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "hidden")
            ctrl.ID = "hdnedit"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtSpecialinstr() As HtmlTextArea
            Dim ctrl As New HtmlTextArea()
            txtSpecialinstr = ctrl
            ctrl.ID = "txtSpecialinstr"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("class", "")
            attributes.SetAttribute("maxlength", "4000")
            ctrl.Name = "txtSpecialinstr"
            ctrl.Rows = 3
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box; height: 32px; max-height: 32px; resize: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlDiv3() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div3 = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("class", "bedshift_popup_lft")
            ctrl.ID = "Div3"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box; float: left")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7184, 648, True))
            parser.AddParsedSubObject(__BuildControltxtTypeofBloodComponent())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            parser.AddParsedSubObject(__BuildControlhidbloodcomponent())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            parser.AddParsedSubObject(__BuildControlhdnbloodgroupcode())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            parser.AddParsedSubObject(__BuildControlhdnedit())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7832, 625, True))
            parser.AddParsedSubObject(__BuildControltxtSpecialinstr())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & vbCrLf & vbCrLf & "                                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControllblResporatoryrate() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            lblResporatoryrate = ctrl
            ctrl.ID = "lblResporatoryrate"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControllblpulse() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            lblpulse = ctrl
            ctrl.ID = "lblpulse"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControllblbp() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            lblbp = ctrl
            ctrl.ID = "lblbp"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControllblTemperature() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            lblTemperature = ctrl
            ctrl.ID = "lblTemperature"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControllblspo2() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            lblspo2 = ctrl
            ctrl.ID = "lblspo2"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlDiv4() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div4 = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("class", "bedshift_popup_lft")
            ctrl.ID = "Div4"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8457, 1103, True))
            parser.AddParsedSubObject(__BuildControllblResporatoryrate())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9560, 439, True))
            parser.AddParsedSubObject(__BuildControllblpulse())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9999, 438, True))
            parser.AddParsedSubObject(__BuildControllblbp())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10437, 572, True))
            parser.AddParsedSubObject(__BuildControllblTemperature())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11009, 438, True))
            parser.AddParsedSubObject(__BuildControllblspo2())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11447, 346, True))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtTime1() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtTime1 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtTime"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box")
            ctrl.ID = "txtTime1"
            attributes.SetAttribute("autocomplete", "off")
            attributes.SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextPulse1() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textPulse1 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtPulse"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box")
            ctrl.ID = "textPulse1"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextBP1() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textBP1 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtBP"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textBP1"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 3
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextTemperature1() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textTemperature1 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("class", "NumTxt")
            ctrl.Name = "txtTemperature"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textTemperature1"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 5
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextRespiratory1() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textRespiratory1 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtRespiratory"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textRespiratory1"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtTime2() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtTime2 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtTime"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "txtTime2"
            attributes.SetAttribute("autocomplete", "off")
            attributes.SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextPulse2() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textPulse2 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtPulse"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textPulse2"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextBP2() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textBP2 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtBP"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textBP2"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 3
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextTemperature2() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textTemperature2 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("class", "NumTxt")
            ctrl.Name = "txtTemperature"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textTemperature2"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 5
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextRespiratory2() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textRespiratory2 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtRespiratory"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textRespiratory2"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtTime3() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtTime3 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtTime"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "txtTime3"
            attributes.SetAttribute("autocomplete", "off")
            attributes.SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextPulse3() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textPulse3 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtPulse"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textPulse3"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextBP3() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textBP3 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtBP"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textBP3"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 3
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextTemperature3() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textTemperature3 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("class", "NumTxt")
            ctrl.Name = "txtTemperature"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textTemperature3"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 5
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextRespiratory3() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textRespiratory3 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtRespiratory"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textRespiratory3"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtTime4() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtTime4 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtTime"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "txtTime4"
            attributes.SetAttribute("autocomplete", "off")
            attributes.SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextPulse4() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textPulse4 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtPulse"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textPulse4"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextBP4() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textBP4 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtBP"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textBP4"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 3
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextTemperature4() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textTemperature4 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("class", "NumTxt")
            ctrl.Name = "txtTemperature"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textTemperature4"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 5
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextRespiratory4() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textRespiratory4 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtRespiratory"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textRespiratory4"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtTime5() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtTime5 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtTime"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "txtTime5"
            attributes.SetAttribute("autocomplete", "off")
            attributes.SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextPulse5() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textPulse5 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtPulse"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textPulse5"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextBP5() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textBP5 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtBP"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textBP5"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 3
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextTemperature5() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textTemperature5 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("class", "NumTxt")
            ctrl.Name = "txtTemperature"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textTemperature5"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 5
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextRespiratory5() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textRespiratory5 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtRespiratory"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textRespiratory5"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtTime6() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtTime6 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtTime"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "txtTime6"
            attributes.SetAttribute("autocomplete", "off")
            attributes.SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextPulse6() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textPulse6 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtPulse"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textPulse6"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextBP6() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textBP6 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtBP"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textBP6"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 3
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextTemperature6() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textTemperature6 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("class", "NumTxt")
            ctrl.Name = "txtTemperature"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textTemperature6"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 5
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextRespiratory6() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textRespiratory6 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtRespiratory"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textRespiratory6"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltxtTime7() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtTime7 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtTime"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "txtTime7"
            attributes.SetAttribute("autocomplete", "off")
            attributes.SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextPulse7() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textPulse7 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtPulse"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textPulse7"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextBP7() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textBP7 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtBP"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textBP7"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 3
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextTemperature7() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textTemperature7 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            attributes.SetAttribute("class", "NumTxt")
            ctrl.Name = "txtTemperature"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textTemperature7"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 5
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControltextRespiratory7() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            textRespiratory7 = ctrl
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "text")
            ctrl.Name = "txtRespiratory"
            attributes.SetAttribute("style", "width: 100%; box-sizing: border-box;")
            ctrl.ID = "textRespiratory7"
            attributes.SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 4
            attributes.SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlDiv2() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Div2 = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("class", "bedshift_popup_lft LGBorder")
            ctrl.ID = "Div2"
            attributes.SetAttribute("style", "width: 100%; margin-top: 4px; box-sizing: border-box;")
            Dim cellBreak As String = vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "
            Dim shortCellBreak As String = "</td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11793, 2034, False))
            parser.AddParsedSubObject(__BuildControltxtTime1())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextPulse1())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextBP1())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextTemperature1())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextRespiratory1())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13827, 485, True))
            parser.AddParsedSubObject(__BuildControltxtTime2())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextPulse2())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextBP2())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextTemperature2())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextRespiratory2())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14312, 479, True))
            parser.AddParsedSubObject(__BuildControltxtTime3())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextPulse3())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextBP3())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextTemperature3())
            parser.AddParsedSubObject(New LiteralControl(cellBreak))
            parser.AddParsedSubObject(__BuildControltextRespiratory3())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14791, 479, True))
            parser.AddParsedSubObject(__BuildControltxtTime4())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextPulse4())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextBP4())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextTemperature4())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextRespiratory4())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15270, 425, True))
            parser.AddParsedSubObject(__BuildControltxtTime5())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextPulse5())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextBP5())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextTemperature5())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextRespiratory5())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15695, 425, True))
            parser.AddParsedSubObject(__BuildControltxtTime6())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextPulse6())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextBP6())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextTemperature6())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextRespiratory6())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16120, 422, True))
            parser.AddParsedSubObject(__BuildControltxtTime7())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextPulse7())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextBP7())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextTemperature7())
            parser.AddParsedSubObject(New LiteralControl(shortCellBreak))
            parser.AddParsedSubObject(__BuildControltextRespiratory7())
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                                    " & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlbtSave() As Button
            Dim ctrl As New Button()
            btSave = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btSave"
            ctrl.AccessKey = "S"
            ctrl.Text = "Save[Alt+S]"
            ctrl.CssClass = "NewButton"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("Style", "width: 100px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlbtndummy() As Button
            Dim ctrl As New Button()
            btndummy = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btndummy"
            ctrl.Text = "Save[Alt+S]"
            ctrl.CssClass = "NewButton"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("Style", "width: 100px; display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlbtnclear() As Button
            Dim ctrl As New Button()
            btnclear = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnclear"
            ctrl.CssClass = "NewButton"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("Style", "width: 100px;")
            ctrl.Text = "Clear"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlbtDelete() As Button
            Dim ctrl As New Button()
            btDelete = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btDelete"
            ctrl.CssClass = "NewButton"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("Style", "width: 100px;")
            ctrl.AccessKey = "L"
            ctrl.Text = "Delete[Alt+L]"
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlbtnSearch() As Button
            Dim ctrl As New Button()
            btnSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnSearch"
            ctrl.AccessKey = "R"
            ctrl.CssClass = "NewButton"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("Style", "width: 100px;")
            ctrl.Text = "Search[Alt+R]"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlbtnPrint() As Button
            Dim ctrl As New Button()
            btnPrint = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnPrint"
            ctrl.AccessKey = "P"
            ctrl.CssClass = "NewButton"
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("Style", "width: 100px;")
            ctrl.Text = "Print[Alt+P]"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlBtnShow() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            BtnShow = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "button")
            ctrl.ID = "BtnShow"
            attributes.SetAttribute("style", "display: none")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlBtnsample() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            Btnsample = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "button")
            ctrl.ID = "Btnsample"
            attributes.SetAttribute("style", "display: none")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlbtnprintdetails() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            btnprintdetails = ctrl
            ctrl.TemplateControl = Me
            Dim attributes As IAttributeAccessor = ctrl
            attributes.SetAttribute("type", "button")
            ctrl.ID = "btnprintdetails"
            attributes.SetAttribute("style", "display: none")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control4(__ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16542, 1448, True))
            parser.AddParsedSubObject(__BuildControltxtbagno())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            parser.AddParsedSubObject(__BuildControlhidBagBumber())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17990, 527, True))
            parser.AddParsedSubObject(__BuildControltxtDateofExpiry())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18517, 595, True))
            parser.AddParsedSubObject(__BuildControltxtblood())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            parser.AddParsedSubObject(__BuildControlhidbagblodgroup())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            parser.AddParsedSubObject(__BuildControlhidslnosearch())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19112, 496, True))
            parser.AddParsedSubObject(__BuildControltxtDateofcollection())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19608, 258, True))
            parser.AddParsedSubObject(__BuildControlDiv1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            parser.AddParsedSubObject(__BuildControlDiv6())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            parser.AddParsedSubObject(__BuildControlDiv3())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""float: right"">" & vbCrLf & "                                        "))
            parser.AddParsedSubObject(__BuildControlDiv4())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            parser.AddParsedSubObject(__BuildControlDiv2())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19866, 438, True))
            parser.AddParsedSubObject(__BuildControlbtSave())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                "))
            parser.AddParsedSubObject(__BuildControlbtndummy())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            parser.AddParsedSubObject(__BuildControlbtnclear())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            parser.AddParsedSubObject(__BuildControlbtDelete())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            parser.AddParsedSubObject(__BuildControlbtnSearch())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            parser.AddParsedSubObject(__BuildControlbtnPrint())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20304, 303, True))
            parser.AddParsedSubObject(__BuildControlBtnShow())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            parser.AddParsedSubObject(__BuildControlBtnsample())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            parser.AddParsedSubObject(__BuildControlbtnprintdetails())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20607, 517, True))
        End Sub

        <DebuggerNonUserCode>
        Private Function __BuildControl__control10() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "BtnShow"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control11() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "Btnsample"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control12() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "btnprintdetails"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control13() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "btnSearch"
            trigger.EventName = "Click"
            Return trigger
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control9(__ctrl As UpdatePanelTriggerCollection)
            Dim showTrigger As AsyncPostBackTrigger = __BuildControl__control10()
            __ctrl.Add(showTrigger)
            Dim sampleTrigger As AsyncPostBackTrigger = __BuildControl__control11()
            __ctrl.Add(sampleTrigger)
            Dim printTrigger As AsyncPostBackTrigger = __BuildControl__control12()
            __ctrl.Add(printTrigger)
            Dim searchTrigger As AsyncPostBackTrigger = __BuildControl__control13()
            __ctrl.Add(searchTrigger)
        End Sub

        <DebuggerNonUserCode>
        Private Function __BuildControlupdatepanel5() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            updatepanel5 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control4))
            ctrl.ID = "updatepanel5"
            __BuildControl__control9(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlBloodTransfusionMon() As HtmlForm
            Dim ctrl As New HtmlForm()
            BloodTransfusionMon = ctrl
            ctrl.ID = "BloodTransfusionMon"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            parser.AddParsedSubObject(__BuildControlScriptManager1())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21124, 586, True))
            parser.AddParsedSubObject(__BuildControldivLoadMessage())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "            </div>" & vbCrLf & "            <div id=""divErrorMessage"">" & vbCrLf & "            </div>" & vbCrLf & "            <div id=""reasondialog"" style=""display: none;"">" & vbCrLf & "                "))
            parser.AddParsedSubObject(__BuildControlreasontxt())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                "))
            parser.AddParsedSubObject(__BuildControlbtnSubmit())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "            "))
            parser.AddParsedSubObject(__BuildControlhidreason())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & vbCrLf & "            "))
            parser.AddParsedSubObject(__BuildControlUpdatePanel1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & vbCrLf & vbCrLf & "            "))
            parser.AddParsedSubObject(__BuildControlupdatepanel5())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "        </div>" & vbCrLf & "        <!--SummaryDiv""-->" & vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControlTree(__ctrl As ns_nsbloodtransfusionmonitoring_aspx)
            InitializeCulture()
            Dim form As HtmlForm = __BuildControlBloodTransfusionMon()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(form)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control1))
        End Sub

        Private Sub __Render__control1(__w As HtmlTextWriter, parameterContainer As Control)
            Me.WriteUTF8ResourceString(__w, 21710, 2809, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Cmodule")))
            __w.Write("';" & vbCrLf & "                var ptno = '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Pt_No")))
            __w.Write("';" & vbCrLf & "                var ipno = '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("IpNo")))
            Me.WriteUTF8ResourceString(__w, 24519, 1679, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Pt_NO")))
            __w.Write("' + ""&DoCode="" + '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("DoCode")))
            __w.Write("' + ""&IP_NO="" + '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("IpNo")))
            Me.WriteUTF8ResourceString(__w, 26198, 8372, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Cmodule")))
            __w.Write("' + ""&Pt_No="" + '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Pt_No")))
            __w.Write("' + ""&IpNo="" + '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("IpNo")))
            Me.WriteUTF8ResourceString(__w, 34570, 7526, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("IpNo")))
            __w.Write("';" & vbCrLf & "                paramData.PTNo = '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Pt_No")))
            __w.Write("';" & vbCrLf & "                paramData.DoCode = '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("DoCode")))
            __w.Write("';" & vbCrLf & "                paramData.UserCode = '")
            __w.Write(Session("UserCode"))
            __w.Write("';" & vbCrLf & "                paramData.MhCode = '")
            __w.Write(Session("hoCode"))
            Me.WriteUTF8ResourceString(__w, 42096, 9108, True)
            parameterContainer.Controls(0).RenderControl(__w)
            __w.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        End Sub

        <DebuggerNonUserCode>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1306815511
        End Function

        <DebuggerNonUserCode>
        Public Overrides Sub ProcessRequest(context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
