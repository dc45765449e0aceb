' Holds the voucher form's state properties and the routines that move a voucher master record
' into the form's controls and back to a blank state. Most properties only store and return a
' backing field, but two setters do more: assigning the master list sets up the favourite control
' from the first record, and assigning the selected operation recolours the location group box.
' BindingData copies the first master record into the controls and then hands the list to
' ControlFormBehaviour. ClearForm empties the controls and lists and resets the operation to None.
' EnableDisableFormObjects switches editing on or off, and a posted voucher keeps its dates,
' discount and tax panel, category and open button locked.
Imports Common
Imports Common.Globals
Imports Common.GlobalCls

Partial Public Class frmVoucherMaster
    Inherits NorreNor.BaseForm


    ''' <summary>
    ''' The setter stores the value before any check, so the getter returns whatever was assigned,
    ''' Nothing included. Only the first element drives the favourite control, and an empty or
    ''' Nothing list disables it.
    ''' </summary>
    Public Property lstInvMasterData As SerializableList(Of VoucherMasteData)
        Get
            Return _lstInvMasterData
        End Get
        Set(ByVal value As SerializableList(Of VoucherMasteData))
            _lstInvMasterData = value
            If value Is Nothing Then
                UC_Fav1.Enabled = False
                Exit Property
            End If
            If value.Count > 0 Then
                UC_Fav1.Enabled = True
                ' The favourite control is keyed by the voucher number of the first record.
                UC_Fav1.intRelatedCode = value(0).strVoucherNo
                ' A sales invoice maps to the sales invoice favourite category and a purchase invoice
                ' to the purchases one. Any other type leaves the category and type from the
                ' previously loaded voucher.
                If value(0).intVoucherType = VoucherTypes.SalesInvoice Then
                    UC_Fav1.intRelatedCategory = FavCategory.SalesInvoice
                    UC_Fav1.intVOC_Type = VoucherTypes.SalesInvoice
                Else
                    If value(0).intVoucherType = VoucherTypes.PurchaseInvoice Then
                        UC_Fav1.intRelatedCategory = FavCategory.PurchasesInvoice
                        UC_Fav1.intVOC_Type = VoucherTypes.PurchaseInvoice
                    End If
                End If
                ' Needs lstLoginInfo to hold at least one entry. Fav_Check_IS_Fav is called last,
                ' after the code, category, type and user have been assigned.
                UC_Fav1.intUserCode = lstLoginInfo(0).intUserCode
                UC_Fav1.Fav_Check_IS_Fav()
            Else
                UC_Fav1.Enabled = False
            End If
        End Set
    End Property
    Public Property IsPostedInvoice As Boolean
        Get
            Return _IsPostedInvoice
        End Get
        Set(ByVal value As Boolean)
            _IsPostedInvoice = value
        End Set
    End Property

    Public Property strDesc_RelatedName() As String
        Get
            Return _strDesc_RelatedName
        End Get
        Set(ByVal value As String)
            _strDesc_RelatedName = value
        End Set
    End Property

    Public Property OpenFrom_UC_ShowSummary() As Boolean
        Get
            Return _OpenFrom_UC_ShowSummary
        End Get
        Set(ByVal value As Boolean)
            _OpenFrom_UC_ShowSummary = value
        End Set
    End Property

    Public Property intRelated_Category() As Long?
        Get
            Return _intRelated_Category
        End Get
        Set(ByVal value As Long?)
            _intRelated_Category = value
        End Set
    End Property
    Public Property intRelatedCode() As Long?
        Get
            Return _intRelatedCode
        End Get
        Set(ByVal value As Long?)
            _intRelatedCode = value
        End Set
    End Property
    Public Property intCaseCode() As Long?
        Get
            Return _intCaseCode
        End Get
        Set(ByVal value As Long?)
            _intCaseCode = value
        End Set
    End Property

    Public Property intContractCode() As Long?
        Get
            Return _intContractCode
        End Get
        Set(ByVal value As Long?)
            _intContractCode = value
        End Set
    End Property
    ''' <summary>
    ''' Every assignment repaints the group box through Change_color_of_operations, including the
    ''' reset to None in ClearForm.
    ''' </summary>
    Private Property objEnumSelectedOperation As LookUpOperationEnm
        Get
            Return _objEnumSelectedOperation
        End Get
        Set(ByVal value As LookUpOperationEnm)
            _objEnumSelectedOperation = value
            Call Change_color_of_operations()
        End Set
    End Property
    Public Property intInvoiceType As VoucherTypes?

        Get
            Return _intInvoiceType
        End Get
        Set(ByVal value As VoucherTypes?)
            _intInvoiceType = value
        End Set
    End Property

    Public Property blnSucessOperation As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal value As Boolean)
            _blnSucessOperation = value
        End Set
    End Property
    Public Property strSendVoucherNo As String
        Get
            Return _strSendVoucherNo
        End Get
        Set(ByVal value As String)
            _strSendVoucherNo = value
        End Set
    End Property

    ''' <summary>
    ''' Add is green, Update is dark khaki, Delete is red and View is dodger blue. Update also
    ''' re-enables the detail button. Any other value, None included, leaves the border colours as
    ''' they were, but the fore colour is set to white in every case.
    ''' </summary>
    Private Sub Change_color_of_operations()
        Select Case objEnumSelectedOperation
            Case LookUpOperationEnm.Add
                grpLocationInfo.BorderColor = Color.Green
                grpLocationInfo.CustomBorderColor = Color.Green
            Case LookUpOperationEnm.Update
                grpLocationInfo.BorderColor = Color.DarkKhaki
                grpLocationInfo.CustomBorderColor = Color.DarkKhaki
                btn_I_Detail.Enabled = True
            Case LookUpOperationEnm.Delete
                grpLocationInfo.BorderColor = Color.Red
                grpLocationInfo.CustomBorderColor = Color.Red
            Case LookUpOperationEnm.View
                grpLocationInfo.BorderColor = Color.DodgerBlue
                grpLocationInfo.CustomBorderColor = Color.DodgerBlue
        End Select
        grpLocationInfo.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' When the first master record is posted, the dates, discount and tax panel, related category
    ''' and open button are disabled whatever the argument is. For an unposted record only the dates
    ''' and the panel follow the argument, and the category and open button are left unchanged. With
    ''' no master data, none of these five controls is touched.
    ''' </summary>
    Private Sub EnableDisableFormObjects(iblnBool As Boolean)

        If lstInvMasterData IsNot Nothing AndAlso lstInvMasterData.Count > 0 Then
            If lstInvMasterData(0).blnPosted Then
                dtpDate.Enabled = False
                dtpDueDate.Enabled = False
                pnlDiscountTax.Enabled = False
                cboRelatedCategory.Enabled = False
                btnOpen.Enabled = False
            Else
                dtpDate.Enabled = iblnBool
                dtpDueDate.Enabled = iblnBool
                pnlDiscountTax.Enabled = iblnBool
            End If
        End If
        ' The copy of the invoice number and the amount before discount stay read-only in both
        ' modes.
        txtCInvoiceNo.Enabled = False
        txtAmountBTD.Enabled = False

        txtExpNote.Enabled = iblnBool
        CtrSaveCancle1.Visible = iblnBool
        CtrSaveCancle1.Enabled = iblnBool
        grpLocationInfo.Enabled = iblnBool

        btn_I_Detail.Enabled = iblnBool
        btn_I_Files.Enabled = iblnBool
        btn_I_Add_Payment.Enabled = iblnBool

        btn_I_ReceivedAll.Enabled = iblnBool
        btn_I_DeleteInv.Enabled = iblnBool
        btnAddAlert_Voucher.Enabled = iblnBool
        CtrOpenReport1.Enabled = iblnBool
        ' ManageLicenseType runs after all the toggles above.
        ManageLicenseType()
    End Sub

    ''' <summary>
    ''' Requires lstInvMasterData to hold at least one record. Each .Value read on a nullable field
    ''' throws if that field has no value. For example, a record with no due date fails at the due
    ''' date line, and the controls after it are not filled.
    ''' </summary>
    Public Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)
        IsPostedInvoice = lstInvMasterData(0).blnPosted

        txtInvNo.Text = lstInvMasterData(0).strVoucherNo
        txtCInvoiceNo.Text = lstInvMasterData(0).strVoucherNo
        dtpDate.Value = lstInvMasterData(0).dtmVoucherDate.Value
        dtpDueDate.Value = lstInvMasterData(0).dtmVoucherDueDate.Value
        ' Numeric values are converted to text implicitly when assigned to the Text properties.
        txtAmountBTD.Text = lstInvMasterData(0).dblAmountBTD.Value
        txtFinalAmount.Text = lstInvMasterData(0).dblAmountATD.Value
        txtDiscount.Text = lstInvMasterData(0).dblDiscountRate.Value

        txtDiscountAmount.Text = lstInvMasterData(0).dblDiscountAmount.Value
        cboDiscType.SelectedValue = lstInvMasterData(0).intDiscountType

        txtTaxAmount.Text = lstInvMasterData(0).dblTaxValue.Value
        cboTax.SelectedValue = lstInvMasterData(0).intTaxCode
        txtFinalAmount.Text = lstInvMasterData(0).dblAmountATD.Value
        txtExpNote.Text = lstInvMasterData(0).strNote

        ctrPartyName.txtUserFullName.Text = lstInvMasterData(0).strPartyName
        ctrPartyName.intParticipantId = lstInvMasterData(0).intPartyCode
        lblStatus.Text = lstInvMasterData(0).strVoucherStatus
        cboRelatedCategory.SelectedValue = lstInvMasterData(0).intRelated_Category
        txtMoneyRelatedTo.Text = lstInvMasterData(0).strtRelated_Name
        ' ControlFormBehaviour receives the whole list only after every control has been filled.
        ControlFormBehaviour(lstInvMasterData)

    End Sub
    ''' <summary>
    ''' Resets the form for a new or empty entry. The due date, discount and tax controls are not
    ''' reset here.
    ''' </summary>
    Public Sub ClearForm()

        ctrPartyName.txtUserFullName.Text = ""
        ctrPartyName.objCustomPaticipantData = Nothing
        txtCInvoiceNo.Text = ""
        txtInvNo.Text = ""
        txtExpNote.Text = ""
        txtAmountBTD.Text = "0"
        txtFinalAmount.Text = "0"
        dtpDate.Value = Date.Today
        lblStatus.Text = ""
        lblNo_Of_Payments.Text = "0"
        lblRemainbalance_Cust.Text = "0"

        If lstPaymentData IsNot Nothing Then
            lstPaymentData.Clear()
        End If

        If lstInvMasterData IsNot Nothing Then
            ' Clear empties the list in place and does not go through the property setter, so the
            ' favourite control keeps its current enabled state and keys.
            lstInvMasterData.Clear()
        End If

        ' The detail lists are cleared only when the detail control already has a list. The
        ' control is then rebound to the emptied list and initialised for the current invoice
        ' type.
        If CtrVoucherDetail1.lstVcherDetails IsNot Nothing Then
            CtrVoucherDetail1.lstVcherDetails.Clear()
            lstVoucherDetailsData.Clear()
            CtrVoucherDetail1.Bind(lstVoucherDetailsData)
            CtrVoucherDetail1.InitiateExpens(intInvoiceType)
        End If

        ' Because None matches no case in Change_color_of_operations, the border keeps its last
        ' colour and only the fore colour is set.
        objEnumSelectedOperation = LookUpOperationEnm.None

        ' The required-field highlighting is turned off and the detail button is disabled until an
        ' operation re-enables it.
        SetRequiredColor(False)
        btn_I_Detail.Enabled = False

    End Sub

    Private Sub FillExecutionMethod_No_DataBase(mylist As SerializableList(Of VoucherMasteData))



    End Sub

End Class
