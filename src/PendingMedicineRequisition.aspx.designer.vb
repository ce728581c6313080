Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class ns_pendingmedicinerequisition_aspx
        Inherits Global.NS_PendingMedicineRequsition

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/NS/PendingMedicineRequisition.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/NS/PendingMedicineRequisition.aspx"
                dependencies(1) = "~/NS/PendingMedicineRequisition.aspx.vb"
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

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../css/EMRStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../css/EMRPatientRecord.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim ctrl As New HtmlHead("head")
            Me.Head1 = ctrl
            ctrl.ID = "Head1"
            Dim styleLink As HtmlLink = Me.__BuildControl__control2()
            Dim jqueryLink As HtmlLink
            Dim recordLink As HtmlLink
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(styleLink)
            jqueryLink = Me.__BuildControl__control3()
            parser.AddParsedSubObject(jqueryLink)
            recordLink = Me.__BuildControl__control4()
            parser.AddParsedSubObject(recordLink)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 10165, True))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As New ScriptManager()
            Me.ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            ctrl.EnablePartialRendering = True
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                Working...Please Wait...</div>" & vbCrLf & "        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            Dim ctrl As New UpdateProgress()
            Me.updateProgress1 = ctrl
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control5))
            ctrl.ID = "updateProgress1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLalReqOrApr() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            Me.LalReqOrApr = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "LalReqOrApr"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold; margin-left: 10px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllbldate() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            Me.lbldate = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lbldate"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold; margin-left: 10px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        From Date" & vbCrLf & "                                    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtReqFrom() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtReqFrom = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtReqFrom"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtReqFrom"
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/mm/yyyy")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 3px; width: 150px;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            Me.Label1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Label1"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold; margin-left: 20px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        To Date" & vbCrLf & "                                    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtReqTo() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtReqTo = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtReqTo"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtReqTo"
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/mm/yyyy")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 3px; width: 150px;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnShow() As Button
            Dim ctrl As New Button()
            Me.btnShow = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnShow"
            ctrl.CssClass = "NewButton"
            ctrl.Text = "Show [Alt+R]"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top:0px; margin-left: 45px;" & vbCrLf & "                                        width: 90px; margin-bottom: 2px;")
            ctrl.UseSubmitBehavior = False
            ctrl.AccessKey = "r"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10165, 1878, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                    <tr class=""RwData"">" & vbCrLf & "                                        <td class=""tblRwIndx"" style=""text-align:center"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(1, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
            ctrl.SetStaticString(2, vbCrLf & "                                         ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control10
            Return ctrl
        End Function

        Public Sub __DataBind__control10(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(container.DataItem("REQDATE"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnstart"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control11
            Return ctrl
        End Function

        Public Sub __DataBinding__control11(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("REQDATE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(2, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                            ")
            ctrl.SetStaticString(1, vbCrLf & "                                            ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control13
            Return ctrl
        End Function

        Public Sub __DataBind__control13(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(container.DataItem("pt_no"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnptno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control14
            Return ctrl
        End Function

        Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("pt_no"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.TemplateControl = Me
            ctrl.ID = "ptno"
            Dim numberLiteral As DataBoundLiteralControl = Me.__BuildControl__control13()
            Dim numberHidden As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(numberLiteral)
            numberHidden = Me.__BuildControl__control14()
            parser.AddParsedSubObject(numberHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(4, 3)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        <td>                                       " & vbCrLf & "                                            ")
            ctrl.SetStaticString(1, vbCrLf & "                                        </td>                                        " & vbCrLf & "                                        <td>" & vbCrLf & "                                             Dr." & vbCrLf & "                                            ")
            ctrl.SetStaticString(2, vbCrLf & "                                        </td>" & vbCrLf & "                                                             " & vbCrLf & "                                        <td class=""hide"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(3, vbCrLf & "                                            ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control15
            Return ctrl
        End Function

        Public Sub __DataBind__control15(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(container.DataItem("ptName"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(container.DataItem("doc_name"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, System.Convert.ToString(container.DataItem("DR_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdndrslno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control16
            Return ctrl
        End Function

        Public Sub __DataBinding__control16(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("DR_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdndocode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control17
            Return ctrl
        End Function

        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("Docode"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnipno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control18
            Return ctrl
        End Function

        Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(container.DataItem("ip_no"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim rowLiteral As DataBoundLiteralControl = Me.__BuildControl__control10()
            Dim startHidden As HtmlInputHidden
            Dim numberCell As HtmlTableCell
            Dim detailLiteral As DataBoundLiteralControl
            Dim doctorSerialHidden, doctorCodeHidden, ipNumberHidden As HtmlInputHidden
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(rowLiteral)
            startHidden = Me.__BuildControl__control11()
            parser.AddParsedSubObject(startHidden)
            parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "                                        </td>" & vbCrLf & "                                        "))
            numberCell = Me.__BuildControl__control12()
            parser.AddParsedSubObject(numberCell)
            detailLiteral = Me.__BuildControl__control15()
            parser.AddParsedSubObject(detailLiteral)
            doctorSerialHidden = Me.__BuildControl__control16()
            parser.AddParsedSubObject(doctorSerialHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            doctorCodeHidden = Me.__BuildControl__control17()
            parser.AddParsedSubObject(doctorCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            ipNumberHidden = Me.__BuildControl__control18()
            parser.AddParsedSubObject(ipNumberHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </tbody> </table>" & vbCrLf & "                                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRptrpatientlist() As Repeater
            Dim ctrl As New Repeater()
            Me.Rptrpatientlist = ctrl
            ctrl.TemplateControl = Me
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control19))
            ctrl.ID = "Rptrpatientlist"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As Control)
            Dim patientRepeater As Repeater
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div id=""DivPatLst"" class=""LGBorder LGShadow"" style=""width: 100%;box-sizing:border-box;margin-top:4px; "">" & vbCrLf & "                            "))
            patientRepeater = Me.__BuildControlRptrpatientlist()
            parser.AddParsedSubObject(patientRepeater)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           " & vbCrLf & "                        </div>" & vbCrLf & "                        " & vbCrLf & "                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As AsyncPostBackTrigger
            Dim ctrl As New AsyncPostBackTrigger()
            ctrl.ControlID = "btnShow"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim showTrigger As AsyncPostBackTrigger = Me.__BuildControl__control21()
            __ctrl.Add(showTrigger)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            Me.UpdatePanel1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control7))
            ctrl.ID = "UpdatePanel1"
            Me.__BuildControl__control20(ctrl.Triggers)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSave1() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            Me.btnSave1 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnSave1"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As Control)
            Dim requestLabel, fromLabel As HtmlGenericControl
            Dim fromText As HtmlInputText
            Dim toLabel As HtmlGenericControl
            Dim toText As HtmlInputText
            Dim showButton As Button
            Dim listPanel As UpdatePanel
            Dim saveButton As HtmlInputButton
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12043, 533, True))
            requestLabel = Me.__BuildControlLalReqOrApr()
            parser.AddParsedSubObject(requestLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                    "))
            fromLabel = Me.__BuildControllbldate()
            parser.AddParsedSubObject(fromLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            <td style=""width:20%"">" & vbCrLf & "                                    "))
            fromText = Me.__BuildControltxtReqFrom()
            parser.AddParsedSubObject(fromText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                    "))
            toLabel = Me.__BuildControlLabel1()
            parser.AddParsedSubObject(toLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            <td  style=""width:20%"">" & vbCrLf & "                                    "))
            toText = Me.__BuildControltxtReqTo()
            parser.AddParsedSubObject(toText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                    "))
            showButton = Me.__BuildControlbtnShow()
            parser.AddParsedSubObject(showButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                          </tr>" & vbCrLf & "                    </tbody>" & vbCrLf & "                </table>" & vbCrLf & "                    </div>" & vbCrLf & "                <div class=""Clear"">" & vbCrLf & "                </div>" & vbCrLf & "                "))
            listPanel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(listPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & vbCrLf & "            <div id=""divFooterTools"" class=""LGBorder LGShadow"" style=""position: fixed;bottom: -4px;left: 0px; background-color: #f1f1f1; width: 98.3%; padding: 10px; text-align: right;" & vbCrLf & "                height: 20px"">" & vbCrLf & "                "))
            saveButton = Me.__BuildControlbtnSave1()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <button type=""button"" id=""btnwindowClose"" accesskey=""O"" style=""width:100px"" class=""NewButton"">" & vbCrLf & "                    Close [Alt+O]</button>" & vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel2() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            Me.UpdatePanel2 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control6))
            ctrl.ID = "UpdatePanel2"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlfrmEmrreqAproval() As HtmlForm
            Dim ctrl As New HtmlForm()
            Me.frmEmrreqAproval = ctrl
            ctrl.ID = "frmEmrreqAproval"
            Dim scriptManager As ScriptManager
            Dim progress As UpdateProgress
            Dim outerPanel As UpdatePanel
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            scriptManager = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            progress = Me.__BuildControlupdateProgress1()
            parser.AddParsedSubObject(progress)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12576, 904, True))
            outerPanel = Me.__BuildControlUpdatePanel2()
            parser.AddParsedSubObject(outerPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              </div>" & vbCrLf & "    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As ns_pendingmedicinerequisition_aspx)
            Me.InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = Me.__BuildControlHead1()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            form = Me.__BuildControlfrmEmrreqAproval()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 831824986
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
