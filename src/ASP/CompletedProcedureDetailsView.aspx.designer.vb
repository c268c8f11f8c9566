Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class insurance_completedproceduredetailsview_aspx
    Inherits Global.NS_DischargeRequest
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/Insurance/CompletedProcedureDetailsView.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/Insurance/CompletedProcedureDetailsView.aspx"
            dependencies(1) = "~/Insurance/CompletedProcedureDetailsView.aspx.vb"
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
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim ctrl As New ScriptManager()
        Me.ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivDetails() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divDetails = ctrl
        ctrl.ID = "divDetails"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding:0px; ")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_pId() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_pId = ctrl
        ctrl.ID = "divLbl_pId"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_PatientName() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_PatientName = ctrl
        ctrl.ID = "divLbl_PatientName"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_DocName() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_DocName = ctrl
        ctrl.ID = "divLbl_DocName"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_priority() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_priority = ctrl
        ctrl.ID = "divLbl_priority"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_InsComp() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_InsComp = ctrl
        ctrl.ID = "divLbl_InsComp"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_TpaName() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_TpaName = ctrl
        ctrl.ID = "divLbl_TpaName"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_PolicyName() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_PolicyName = ctrl
        ctrl.ID = "divLbl_PolicyName"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_PolicyType() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_PolicyType = ctrl
        ctrl.ID = "divLbl_PolicyType"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_PolicyNo() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_PolicyNo = ctrl
        ctrl.ID = "divLbl_PolicyNo"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_ReqFrom() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_ReqFrom = ctrl
        ctrl.ID = "divLbl_ReqFrom"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_reqDate() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_reqDate = ctrl
        ctrl.ID = "divLbl_reqDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLbl_Scheme() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLbl_Scheme = ctrl
        ctrl.ID = "divLbl_Scheme"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlattach() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.attach = ctrl
        ctrl.ID = "attach"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt1")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllnk_filename() As HtmlAnchor
        Dim ctrl As New HtmlAnchor()
        Me.lnk_filename = ctrl
        ctrl.ID = "lnk_filename"
        ctrl.Target = "_blank"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "position: absolute; margin-top: 0px; text-decoration: none; color: Black;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                " & vbCrLf & "                    View Claim Form "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDiv1() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.Div1 = ctrl
        ctrl.ID = "Div1"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt1")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllnk_apprfile() As HtmlAnchor
        Dim ctrl As New HtmlAnchor()
        Me.lnk_apprfile = ctrl
        ctrl.ID = "lnk_apprfile"
        ctrl.Title = "Approved Files"
        ctrl.Target = "_blank"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", " height:30px;width:100px;  text-decoration: none; color: Black;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  " & vbCrLf & "                   Approved Files "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As TableItemStyle)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As TableItemStyle)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control4(ByVal __ctrl As TableItemStyle)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control5(ByVal __ctrl As PagerSettings)
        __ctrl.FirstPageText = "First"
        __ctrl.LastPageText = "Last"
        __ctrl.Mode = PagerButtons.NumericFirstLast
        __ctrl.NextPageText = "Next"
        __ctrl.PreviousPageText = "Prev."
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control6(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "pgr"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As BoundField
        Dim field As New BoundField()
        field.DataField = "SiNo"
        field.HeaderText = "Sl#"
        Me.__BuildControl__control9(field.HeaderStyle)
        Me.__BuildControl__control10(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As BoundField
        Dim field As New BoundField()
        field.DataField = "CPT_CODE"
        field.HeaderText = "CPT Code"
        field.HtmlEncode = False
        Me.__BuildControl__control12(field.HeaderStyle)
        Me.__BuildControl__control13(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control15(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control16(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As BoundField
        Dim field As New BoundField()
        field.DataField = "PDC_ALIAS"
        field.HeaderText = "Procedure Code"
        field.HtmlEncode = False
        Me.__BuildControl__control15(field.HeaderStyle)
        Me.__BuildControl__control16(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control18(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control19(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As BoundField
        Dim field As New BoundField()
        field.DataField = "PCC_DESC"
        field.HeaderText = "Category"
        field.HtmlEncode = False
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Me.__BuildControl__control18(field.HeaderStyle)
        Me.__BuildControl__control19(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control21(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control22(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As BoundField
        Dim field As New BoundField()
        field.DataField = "PDC_DESC"
        field.HeaderText = "Procedure"
        Me.__BuildControl__control21(field.HeaderStyle)
        Me.__BuildControl__control22(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control25(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As BoundField
        Dim field As New BoundField()
        field.DataField = "PRN_QTY"
        field.HeaderText = "Qty"
        Me.__BuildControl__control24(field.HeaderStyle)
        Me.__BuildControl__control25(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control27(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control28(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As BoundField
        Dim field As New BoundField()
        field.DataField = "SCN_OPRATE"
        field.HeaderText = "Rate"
        field.HeaderStyle.CssClass = "RIGHT"
        Me.__BuildControl__control27(field.HeaderStyle)
        Me.__BuildControl__control28(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.CssClass = "RIGHT"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control31(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As BoundField
        Dim field As New BoundField()
        field.DataField = "SCN_DISCOUNTPER"
        field.HeaderStyle.CssClass = "RIGHT"
        field.HeaderText = "Discount"
        Me.__BuildControl__control30(field.HeaderStyle)
        Me.__BuildControl__control31(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control33(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control34(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As BoundField
        Dim field As New BoundField()
        field.DataField = "NetAmnt"
        field.HeaderText = "Net Amount"
        field.HeaderStyle.CssClass = "RIGHT"
        field.HtmlEncode = False
        Me.__BuildControl__control33(field.HeaderStyle)
        Me.__BuildControl__control34(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.CssClass = "Padng"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control37(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.CssClass = "Padng"
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As BoundField
        Dim field As New BoundField()
        field.DataField = "Status"
        field.HeaderText = "Status"
        Me.__BuildControl__control36(field.HeaderStyle)
        Me.__BuildControl__control37(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control39(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control40(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As BoundField
        Dim field As New BoundField()
        field.DataField = "INS_APPROVALCODE"
        field.HeaderText = "Approval  Code"
        field.HtmlEncode = False
        Me.__BuildControl__control39(field.HeaderStyle)
        Me.__BuildControl__control40(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control42(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control43(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As BoundField
        Dim field As New BoundField()
        field.DataField = "ins_APPDATE"
        field.HeaderText = "Approval/Rejected Date"
        field.HtmlEncode = False
        Me.__BuildControl__control42(field.HeaderStyle)
        Me.__BuildControl__control43(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control45(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control46(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As BoundField
        Dim field As New BoundField()
        field.DataField = "INS_REMARKS"
        field.HeaderText = "Remarks"
        Me.__BuildControl__control45(field.HeaderStyle)
        Me.__BuildControl__control46(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control7(ByVal __ctrl As DataControlFieldCollection)
        __ctrl.Add(Me.__BuildControl__control8())
        __ctrl.Add(Me.__BuildControl__control11())
        __ctrl.Add(Me.__BuildControl__control14())
        __ctrl.Add(Me.__BuildControl__control17())
        __ctrl.Add(Me.__BuildControl__control20())
        __ctrl.Add(Me.__BuildControl__control23())
        __ctrl.Add(Me.__BuildControl__control26())
        __ctrl.Add(Me.__BuildControl__control29())
        __ctrl.Add(Me.__BuildControl__control32())
        __ctrl.Add(Me.__BuildControl__control35())
        __ctrl.Add(Me.__BuildControl__control38())
        __ctrl.Add(Me.__BuildControl__control41())
        __ctrl.Add(Me.__BuildControl__control44())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlgrdProcDetls() As GridView
        Dim ctrl As New GridView()
        Me.grdProcDetls = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "grdProcDetls"
        ctrl.AutoGenerateColumns = False
        ctrl.CssClass = "CommonTable dataTable"
        ctrl.GridLines = GridLines.None
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Dim keyNames(1) As String
        keyNames(0) = "INC_SLNO"
        keyNames(1) = "PD_CODE"
        ctrl.DataKeyNames = keyNames
        Me.__BuildControl__control2(ctrl.RowStyle)
        Me.__BuildControl__control3(ctrl.AlternatingRowStyle)
        Me.__BuildControl__control4(ctrl.HeaderStyle)
        Me.__BuildControl__control5(ctrl.PagerSettings)
        Me.__BuildControl__control6(ctrl.PagerStyle)
        Me.__BuildControl__control7(ctrl.Columns)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt1")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxt_DischargeDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txt_DischargeDate = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txt_DischargeDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 135px; display: none")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "border: none;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        parser.AddParsedSubObject(Me.__BuildControltxt_DischargeDate())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivlbl_Discharge() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divlbl_Discharge = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt1")
        ctrl.ID = "divlbl_Discharge"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As ListItem
        Dim item As New ListItem()
        item.Value = "R"
        item.Text = "Recovered"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As ListItem
        Dim item As New ListItem()
        item.Value = "E"
        item.Text = "Expired"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control52() As ListItem
        Dim item As New ListItem()
        item.Value = "T"
        item.Text = "Transfer to Other Hospital "
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As ListItem
        Dim item As New ListItem()
        item.Value = "Q"
        item.Text = "Discharge On Request"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As ListItem
        Dim item As New ListItem()
        item.Value = "O"
        item.Text = "Others"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlop_DischargeReason() As HtmlSelect
        Dim ctrl As New HtmlSelect()
        Me.op_DischargeReason = ctrl
        ctrl.ID = "op_DischargeReason"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate bedshift_popup_txt2")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; display: none")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.__BuildControl__control50())
        parser.AddParsedSubObject(Me.__BuildControl__control51())
        parser.AddParsedSubObject(Me.__BuildControl__control52())
        parser.AddParsedSubObject(Me.__BuildControl__control53())
        parser.AddParsedSubObject(Me.__BuildControl__control54())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllbl_DischargeReason() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.lbl_DischargeReason = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "lbl_DischargeReason"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(Me.__BuildControlop_DischargeReason())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidSelectedDate() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidSelectedDate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSelectedDate"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtChangeEvent() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.txtChangeEvent = ctrl
        ctrl.TemplateControl = Me
        ctrl.Name = "txtChangeEvent"
        ctrl.ID = "txtChangeEvent"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.Value = "ReqDis"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnPreReqStatus() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnPreReqStatus = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnPreReqStatus"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnDoCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnDoCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnDoCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnPtNo() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnPtNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnPtNo"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnvscslno() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnvscslno = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnvscslno"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnpatyp() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnpatyp = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnpatyp"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdndoc() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdndoc = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdndoc"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdndecimal() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdndecimal = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdndecimal"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidFolderName() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidFolderName = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidFolderName"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control49(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""bedshift_popup_rht"">" & vbCrLf & "                    "))
        parser.AddParsedSubObject(Me.__BuildControldivlbl_Discharge())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(Me.__BuildControllbl_DischargeReason())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(Me.__BuildControlhidSelectedDate())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 294, True))
        parser.AddParsedSubObject(Me.__BuildControltxtChangeEvent())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(294, 305, True))
        parser.AddParsedSubObject(Me.__BuildControlhdnPreReqStatus())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(Me.__BuildControlhdnDoCode())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(Me.__BuildControlhdnPtNo())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(Me.__BuildControlhdnvscslno())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(Me.__BuildControlhdnpatyp())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(Me.__BuildControlhdndoc())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(Me.__BuildControlhdndecimal())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    " & vbCrLf & "                    "))
        parser.AddParsedSubObject(Me.__BuildControlhidFolderName())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        Me.UpdatePanel1 = ctrl
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control49))
        ctrl.ID = "UpdatePanel1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDischargeRequest() As HtmlForm
        Dim ctrl As New HtmlForm()
        Me.DischargeRequest = ctrl
        ctrl.ID = "DischargeRequest"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        parser.AddParsedSubObject(Me.__BuildControlScriptManager1())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(599, 369, True))
        parser.AddParsedSubObject(Me.__BuildControldivDetails())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(968, 338, True))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_pId())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                     </td>" & vbCrLf & "                     <td style=""width:11%;"">" & vbCrLf & "                          Patient Name" & vbCrLf & vbCrLf & "                     </td>" & vbCrLf & "                     <td style=""width:25%;"">" & vbCrLf & "                          "))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_PatientName())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                     </td>" & vbCrLf & "                   <td style=""width:11%;"">" & vbCrLf & "                           Doctor Name" & vbCrLf & vbCrLf & "                      </td>" & vbCrLf & "                     <td style=""width:20%;"">   "))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_DocName())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1306, 363, True))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_priority())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        </td>" & vbCrLf & "                       <td style=""width:9%;"">" & vbCrLf & "                              Insurance Company" & vbCrLf & vbCrLf & "                          </td>" & vbCrLf & "                          <td style=""width:20%;"">  "))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_InsComp())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                          </td>" & vbCrLf & "                      <td style=""width:9%;"">" & vbCrLf & "                                TPA Name" & vbCrLf & vbCrLf & "                        </td>" & vbCrLf & "                          <td style=""width:20%;""> "))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_TpaName())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1669, 352, True))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_PolicyName())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                          </td>" & vbCrLf & "                         <td style=""width:9%;"">" & vbCrLf & "                               Policy Type" & vbCrLf & vbCrLf & "                           </td>" & vbCrLf & "                          <td style=""width:20%;"">" & vbCrLf & "                               "))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_PolicyType())
        parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                      <td style=""width:9%;"">" & vbCrLf & "                               Policy/Card No" & vbCrLf & vbCrLf & "                           </td>" & vbCrLf & "                              <td style=""width:20%;"">" & vbCrLf & "                                    "))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_PolicyNo())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2021, 368, True))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_ReqFrom())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2389, 261, True))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_reqDate())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                              </td>" & vbCrLf & "                          <td style=""width:7%;"">" & vbCrLf & "                              Scheme" & vbCrLf & vbCrLf & "                          </td>" & vbCrLf & "                             <td style=""width:20%;"">" & vbCrLf & "                                    "))
        parser.AddParsedSubObject(Me.__BuildControldivLbl_Scheme())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                             </td>" & vbCrLf & "                           <td style=""width:10%""></td>" & vbCrLf & "                    </tr>" & vbCrLf & "               <tr>" & vbCrLf & vbCrLf & "                   <td style=""width:7%;""> " & vbCrLf & "                       "))
        parser.AddParsedSubObject(Me.__BuildControlattach())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                   </td>" & vbCrLf & "                        <td style=""width:20%;"">" & vbCrLf & "                          <div class=""bedshift_popup_txt2"" style=""width: 60%; border:none;height: 13%; text-align: left;"">" & vbCrLf & "                "))
        parser.AddParsedSubObject(Me.__BuildControllnk_filename())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div></td>" & vbCrLf & "                      <td style=""width:7%;"">" & vbCrLf & vbCrLf & "                      </td>" & vbCrLf & "                         <td style=""width:20%;"">" & vbCrLf & vbCrLf & "                         </td>" & vbCrLf & "                    <td style=""width:7%;"">  "))
        parser.AddParsedSubObject(Me.__BuildControlDiv1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    </td>" & vbCrLf & "                         <td style=""width:20%;""> " & vbCrLf & "                             <div class=""bedshift_popup_txt2"" style=""width: 60%; border:none;height: 13%; text-align: left;"">" & vbCrLf & "                "))
        parser.AddParsedSubObject(Me.__BuildControllnk_apprfile())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2650, 740, True))
        parser.AddParsedSubObject(Me.__BuildControlgrdProcDetls())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        <div class=""bedshift_popup_lft"">" & vbCrLf & "            "))
        parser.AddParsedSubObject(Me.__BuildControl__control47())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        parser.AddParsedSubObject(Me.__BuildControl__control48())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        "))
        parser.AddParsedSubObject(Me.__BuildControlUpdatePanel1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    <!--SummaryDiv""-->" & vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As insurance_completedproceduredetailsview_aspx)
        Me.InitializeCulture()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.__BuildControlDischargeRequest())
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 3390, 2308, True)
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("SlNo")))
        Me.WriteUTF8ResourceString(__w, 5698, 3352, True)
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("FromPage")))
        Me.WriteUTF8ResourceString(__w, 9050, 1258, True)
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("Pt_No")))
        __w.Write("' + '&IpNo=' + '")
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("IpNo")))
        __w.Write("' + '&DoCode=' + '")
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("DoCode")))
        __w.Write("' + '&AdmitDate=' + '")
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("AdmitDate")))
        Me.WriteUTF8ResourceString(__w, 10308, 6627, True)
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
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
        Return -1039087723
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
