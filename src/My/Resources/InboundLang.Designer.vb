Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class InboundLang
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NorroNor.InboundLang", GetType(InboundLang).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property AppAcceptBtn() As String
            Get
                Return ResourceManager.GetString("AppAcceptBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppAddTls() As String
            Get
                Return ResourceManager.GetString("AppAddTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppAddToListBtn() As String
            Get
                Return ResourceManager.GetString("AppAddToListBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppAssingTaskBtn() As String
            Get
                Return ResourceManager.GetString("AppAssingTaskBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppBoxesLbl() As String
            Get
                Return ResourceManager.GetString("AppBoxesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCancelBtn() As String
            Get
                Return ResourceManager.GetString("AppCancelBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCloseBtn() As String
            Get
                Return ResourceManager.GetString("AppCloseBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCopyTls() As String
            Get
                Return ResourceManager.GetString("AppCopyTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDateFromLbl() As String
            Get
                Return ResourceManager.GetString("AppDateFromLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDateLbl() As String
            Get
                Return ResourceManager.GetString("AppDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDateToLbl() As String
            Get
                Return ResourceManager.GetString("AppDateToLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDeleteBtn() As String
            Get
                Return ResourceManager.GetString("AppDeleteBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDeleteTls() As String
            Get
                Return ResourceManager.GetString("AppDeleteTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDivideTaskLbl() As String
            Get
                Return ResourceManager.GetString("AppDivideTaskLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDocumentoBaseLbl() As String
            Get
                Return ResourceManager.GetString("AppDocumentoBaseLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppEditLbl() As String
            Get
                Return ResourceManager.GetString("AppEditLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppErrorOnProcessMessage() As String
            Get
                Return ResourceManager.GetString("AppErrorOnProcessMessage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppExpiryDateLbl() As String
            Get
                Return ResourceManager.GetString("AppExpiryDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppIboOrder2Lbl() As String
            Get
                Return ResourceManager.GetString("AppIboOrder2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppIboOrderLbl() As String
            Get
                Return ResourceManager.GetString("AppIboOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppIboPurchaseOrderLbl() As String
            Get
                Return ResourceManager.GetString("AppIboPurchaseOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppInterfaceDateLbl() As String
            Get
                Return ResourceManager.GetString("AppInterfaceDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppInterfaceDateLblf() As String
            Get
                Return ResourceManager.GetString("AppInterfaceDateLblf", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppInterfaceShippingLbl() As String
            Get
                Return ResourceManager.GetString("AppInterfaceShippingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppInvoiceLbl() As String
            Get
                Return ResourceManager.GetString("AppInvoiceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLinesLbl() As String
            Get
                Return ResourceManager.GetString("AppLinesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLotLbl() As String
            Get
                Return ResourceManager.GetString("AppLotLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLpnGeneratedLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnGeneratedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLpnLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLpnLocatedInTimeLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnLocatedInTimeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLpnLocatedOutofTimeLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnLocatedOutofTimeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppMsgBoxAlertTitle() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxAlertTitle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppMsgBoxErrorTitle() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxErrorTitle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppMsgBoxMessageTitle() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxMessageTitle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppNewTls() As String
            Get
                Return ResourceManager.GetString("AppNewTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOpenTls() As String
            Get
                Return ResourceManager.GetString("AppOpenTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPackaginLbl() As String
            Get
                Return ResourceManager.GetString("AppPackaginLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPriceLbl() As String
            Get
                Return ResourceManager.GetString("AppPriceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPrintBtn() As String
            Get
                Return ResourceManager.GetString("AppPrintBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQty1Lbl() As String
            Get
                Return ResourceManager.GetString("AppQty1Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyCsLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyCsLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyReceivedCsLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyReceivedCsLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyReceivedLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyReceivedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppReference1Lbl() As String
            Get
                Return ResourceManager.GetString("AppReference1Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppReference2Lbl() As String
            Get
                Return ResourceManager.GetString("AppReference2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppReviewBtn() As String
            Get
                Return ResourceManager.GetString("AppReviewBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppRowCountLbl() As String
            Get
                Return ResourceManager.GetString("AppRowCountLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSaveBtn() As String
            Get
                Return ResourceManager.GetString("AppSaveBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSearchBtn() As String
            Get
                Return ResourceManager.GetString("AppSearchBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSelectBtn() As String
            Get
                Return ResourceManager.GetString("AppSelectBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSerialLbl() As String
            Get
                Return ResourceManager.GetString("AppSerialLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSkuLbl() As String
            Get
                Return ResourceManager.GetString("AppSkuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppStateLbl() As String
            Get
                Return ResourceManager.GetString("AppStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTotalQtyLbl() As String
            Get
                Return ResourceManager.GetString("AppTotalQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTypeMaterialLbl() As String
            Get
                Return ResourceManager.GetString("AppTypeMaterialLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppUnitsLbl() As String
            Get
                Return ResourceManager.GetString("AppUnitsLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppValidateHasWarningsMessage() As String
            Get
                Return ResourceManager.GetString("AppValidateHasWarningsMessage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppViewTls() As String
            Get
                Return ResourceManager.GetString("AppViewTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskActiveTasksLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskActiveTasksLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAllLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskAllLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingConfirmAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingDoItAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingDoItAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingDoItAndActiveAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingDoItAndActiveAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingGrp() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingUserSelectedLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingUserSelectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssinMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssinMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskDepotLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskDepotLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskFrmLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskIdLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskOnlyConnectedLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskOnlyConnectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTabTaskTerminalLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTabTaskTerminalLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTabTaskTypeLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTabTaskTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTabTaskUsersLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTabTaskUsersLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTaskGrp() As String
            Get
                Return ResourceManager.GetString("AssingTaskTaskGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTaskOwnerLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTaskOwnerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTaskTypeLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTaskTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTaskTypeSelectedLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTaskTypeSelectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTlsSelectedLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTlsSelectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskUserLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskUserLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskUserSelectedAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskUserSelectedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskUsersGrp() As String
            Get
                Return ResourceManager.GetString("AssingTaskUsersGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudCreatedByLbl() As String
            Get
                Return ResourceManager.GetString("AudCreatedByLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("AudCreatedOnLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudModifiedByLbl() As String
            Get
                Return ResourceManager.GetString("AudModifiedByLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudModifiedOnLbl() As String
            Get
                Return ResourceManager.GetString("AudModifiedOnLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudVersionLbl() As String
            Get
                Return ResourceManager.GetString("AudVersionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormHeaderGroupGrp() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormHeaderGroupGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormNotCompleteOrder() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormNotCompleteOrder", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormPackingSlipLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormPackingSlipLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormReceiveAndCloseButton() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormReceiveAndCloseButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormReceivePartialButton() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormReceivePartialButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormTitleLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipIdLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipPreviewFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipPreviewFormTitleLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipPrintLabels() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipPrintLabels", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipQtyReceivedLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipQtyReceivedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipQtyTotalLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipQtyTotalLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipQytOrderLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipQytOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipReceiveAndCloseButton() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipReceiveAndCloseButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipReceivedSuccessfully() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipReceivedSuccessfully", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipReceivePartialButton() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipReceivePartialButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipSkuLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipSkuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipUomLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipUomLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipWithoutReceived() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipWithoutReceived", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Ddl100ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl100ValuesName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Ddl200ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl200ValuesName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Ddl50ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl50ValuesName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DdlAllValuesName() As String
            Get
                Return ResourceManager.GetString("DdlAllValuesName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DdlFirstValueId() As String
            Get
                Return ResourceManager.GetString("DdlFirstValueId", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DdlFirstValueName() As String
            Get
                Return ResourceManager.GetString("DdlFirstValueName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DefaultRdclAuxiliarSignatureLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclAuxiliarSignatureLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DefaultRdclCopyrightLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclCopyrightLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DefaultRdclLiderSignatureProcessLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclLiderSignatureProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DefaultRdclPageNumberLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclPageNumberLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DefaultRdclProcessDateLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclProcessDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DefaultRdclProcessTimeLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclProcessTimeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DefaultRdclSignatureCarrierLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclSignatureCarrierLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DefaultRdclTotalGroupLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclTotalGroupLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property InboundReaderPackingSlipValidatingForm() As String
            Get
                Return ResourceManager.GetString("InboundReaderPackingSlipValidatingForm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property InboundReaderPackingSlipValidatingFormDescription() As String
            Get
                Return ResourceManager.GetString("InboundReaderPackingSlipValidatingFormDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property InboundReaderPackingSlipValidatingFormQty() As String
            Get
                Return ResourceManager.GetString("InboundReaderPackingSlipValidatingFormQty", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property InboundReaderPackingSlipValidatingFormQtyReceived() As String
            Get
                Return ResourceManager.GetString("InboundReaderPackingSlipValidatingFormQtyReceived", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property InboundReaderPackingSlipValidatingFormSku() As String
            Get
                Return ResourceManager.GetString("InboundReaderPackingSlipValidatingFormSku", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ItemToListLbl() As String
            Get
                Return ResourceManager.GetString("ItemToListLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LblFilterResults() As String
            Get
                Return ResourceManager.GetString("LblFilterResults", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LblRearStorageTimeLbl() As String
            Get
                Return ResourceManager.GetString("LblRearStorageTimeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmCityAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmCityAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmCityLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmCityLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmDepotAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmDepotAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmDepotLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmDepotLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmExitBtn() As String
            Get
                Return ResourceManager.GetString("LoginFrmExitBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmLoginBtn() As String
            Get
                Return ResourceManager.GetString("LoginFrmLoginBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmOwnerAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmOwnerAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmOwnerLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmOwnerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmPasswordAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmPasswordAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmPasswordLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmPasswordLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmPlantAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmPlantAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmPlantLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmPlantLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmTitleLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmUsernameAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmUsernameAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoginFrmUsernameLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmUsernameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ManageTaskByProcessQtyTasksLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessQtyTasksLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ManageTaskByProcessStatusLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessStatusLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ManageTaskByProcessTaskTypeLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessTaskTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ManageTaskByProcessUesrDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessUesrDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ManageTaskByProcessUserLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessUserLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MenuFrmLogoutBtn() As String
            Get
                Return ResourceManager.GetString("MenuFrmLogoutBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MenuFrmOwnerLbl() As String
            Get
                Return ResourceManager.GetString("MenuFrmOwnerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MenuFrmUserNameLbl() As String
            Get
                Return ResourceManager.GetString("MenuFrmUserNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclCheckInLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclCheckInLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclCheckOutLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclCheckOutLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclDepotNameLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclDepotNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclIssuerLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclIssuerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclItemDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclItemDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclItemSku2Lbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclItemSku2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclItemSkuLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclItemSkuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclNotesLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclNotesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclOrderIdLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclOrderIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclOrderTypeLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclOrderTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclOwnerNameLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclOwnerNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclPackingSlipDateLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPackingSlipDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclPackingSlipIdLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPackingSlipIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclPlateLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPlateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclPlatformLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPlatformLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclPslQtyPrLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPslQtyPrLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclPslQtyScLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPslQtyScLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclPslUomPrLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPslUomPrLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclPslUomScLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPslUomScLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclReceiverLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclReceiverLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PackingSlipRdclTruckerLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclTruckerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PrintInboundOrderTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("PrintInboundOrderTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PrintPackingSlipInboundFrmLbl() As String
            Get
                Return ResourceManager.GetString("PrintPackingSlipInboundFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PrintPackingSlipInboundPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("PrintPackingSlipInboundPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PrintPackingSlipInboundTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("PrintPackingSlipInboundTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTinPackingSlipFrmLbl() As String
            Get
                Return ResourceManager.GetString("QueryTinPackingSlipFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTinPackingSlipIssuerLbl() As String
            Get
                Return ResourceManager.GetString("QueryTinPackingSlipIssuerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTinPackingSlipOrderIdLbl() As String
            Get
                Return ResourceManager.GetString("QueryTinPackingSlipOrderIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTinPackingSlipOrderTypeLbl() As String
            Get
                Return ResourceManager.GetString("QueryTinPackingSlipOrderTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTinPackingSlipPackingSlipDateLbl() As String
            Get
                Return ResourceManager.GetString("QueryTinPackingSlipPackingSlipDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTinPackingSlipPackingSlipIdLbl() As String
            Get
                Return ResourceManager.GetString("QueryTinPackingSlipPackingSlipIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTinPackingSlipPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("QueryTinPackingSlipPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTinPackingSlipreceiverLbl() As String
            Get
                Return ResourceManager.GetString("QueryTinPackingSlipreceiverLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTinPackingSlipStateLbl() As String
            Get
                Return ResourceManager.GetString("QueryTinPackingSlipStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTinPackingSlipTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("QueryTinPackingSlipTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTobPackingSlipAddBtn() As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipAddBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property QueryTobPackingSlipAddManyBtn() As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipAddManyBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundDgvNumberError() As String
            Get
                Return ResourceManager.GetString("TibInboundDgvNumberError", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundMsgBoxCopiedAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundMsgBoxCopiedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundMsgBoxCopiedFailAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundMsgBoxCopiedFailAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLines_IOL_CREATED_DATE_Lbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLines_IOL_CREATED_DATE_Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLines_IOL_EXPIRY_DATE_Lbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLines_IOL_EXPIRY_DATE_Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLines_IOL_LOT_Lbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLines_IOL_LOT_Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLines_IOL_SERIAL_Lbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLines_IOL_SERIAL_Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLinesIdLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLinesIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLinesPriceLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLinesPriceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLinesPriceTaxeLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLinesPriceTaxeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLinesQtyLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLinesQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLinesReferenceLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLinesReferenceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLinesTaxesLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLinesTaxesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLinesUomLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLinesUomLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderLinesValueLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderLinesValueLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderReferenceLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderReferenceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersConfirmedState() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersConfirmedState", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersConfirmEnabledChangeAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersConfirmEnabledChangeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersConfirmInfilledAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersConfirmInfilledAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersCopyAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersCopyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersCreatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersEnabledLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersEnabledLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersEnabledOmitAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersEnabledOmitAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersFrmLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersHeaderGroupGrp() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersHeaderGroupGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersIdLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInboundTypeAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInboundTypeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInboundTypeLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInboundTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceGrpSelectFileLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceGrpSelectFileLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceGrpSelectSheetLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceGrpSelectSheetLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceInboundTypeEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceInboundTypeEmptyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceInboundTypeNotExistsAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceInboundTypeNotExistsAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceInfoFilesLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceInfoFilesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceOrderDateEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceOrderDateEmptyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceOrderDateNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceOrderDateNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceOrderEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceOrderEmptyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceQtyAddressEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceQtyAddressEmptyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceQtyNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceQtyNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceUomEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceUomEmptyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceUomNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceUomNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersInterfaceValueNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersInterfaceValueNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersItemQtyAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersItemQtyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersMsgBoxConfirmEnabledAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersMsgBoxConfirmEnabledAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersMsgBoxConfirmEnabledOrdersAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersMsgBoxConfirmEnabledOrdersAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersMsgBoxConfirmUnfilledAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersMsgBoxConfirmUnfilledAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersMsgBoxConfirmUnfilledOrdersAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersMsgBoxConfirmUnfilledOrdersAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersMsgBoxDeleted1Alert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersMsgBoxDeleted1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersNoteLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersNoteLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersOrder2Lbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersOrder2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersOrderAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersOrderAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersOrderDateAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersOrderDateAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersOrderDateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersOrderDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersOrderLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersPendingState() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersPendingState", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersProviderAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersProviderAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersProviderLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersProviderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersReceivedState() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersReceivedState", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersRepeatItemAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersRepeatItemAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersResultDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersResultDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersServiceDateAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersServiceDateAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersServiceDateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersServiceDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersStateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersUnfilledChangeAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersUnfilledChangeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersUnfilledLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersUnfilledLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrdersUnfilledOmitAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundOrdersUnfilledOmitAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundOrderValueLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundOrderValueLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksActiveStateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksActiveStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksAllStatesLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksAllStatesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksCanceledStateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksCanceledStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksCompleteStateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksCompleteStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksElapsedTimeLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksElapsedTimeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksEnabledDateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksEnabledDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksFrmLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksIdLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksMsgBoxWarning1Alert() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksMsgBoxWarning1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksMsgBoxWarning2Alert() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksMsgBoxWarning2Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksMsgBoxWarning3Alert() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksMsgBoxWarning3Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksNameLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksOrderLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksPackingSlipLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksPackingSlipLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksPausedStateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksPausedStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksPendingStateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksPendingStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksPriorityLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksPriorityLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksStateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksUserLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksUserLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibInboundTasksWIPStateLbl() As String
            Get
                Return ResourceManager.GetString("TibInboundTasksWIPStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibPackingSlipNotCompleteOrderAlert() As String
            Get
                Return ResourceManager.GetString("TibPackingSlipNotCompleteOrderAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TibPackingSlipTaskAlert() As String
            Get
                Return ResourceManager.GetString("TibPackingSlipTaskAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinInboundInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TinInboundInterfaceNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipConfirmedState() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipConfirmedState", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipCreatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipCreateInboundTaskLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipCreateInboundTaskLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipDateLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipDeleteConfirm() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipDeleteConfirm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipDeleteMessage() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipDeleteMessage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipDocument1Lbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipDocument1Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipDocument2Lbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipDocument2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipDocumentAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipDocumentAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipEditedAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipErrorAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipErrorAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipFrmLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipHasOpenPSLAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipHasOpenPSLAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipHeaderGroupGrp() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipHeaderGroupGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipIdLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipIssuerAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipIssuerAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipIssuerLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipIssuerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipMsgBoxWarningAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipMsgBoxWarningAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipNoteLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipNoteLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipOmitAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOmitAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipOrderAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOrderAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipOrderCompletedAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOrderCompletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipOrderConfirmedAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOrderConfirmedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipOrderLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipPackingSlipDateAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPackingSlipDateAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipPendingState() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPendingState", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipPlateAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlateAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipPlateLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipPlatformAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlatformAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipPlatformAreaAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlatformAreaAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipPlatformAreaLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlatformAreaLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipPlatformLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipPlatformLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipReceiverAlert() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipReceiverAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipReceiverLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipReceiverLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipStateLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPackingSlipTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TinPackingSlipTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTaskFrmLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTaskFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksActiveStateLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksActiveStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksAllStatesLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksAllStatesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksCanceledStateLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksCanceledStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksClearLocationLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksClearLocationLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksCompleteStateLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksCompleteStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksIdLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksLocationLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksLocationLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksLpnCodeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksMsgBoxWarning1Alert() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksMsgBoxWarning1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksMsgBoxWarning2Alert() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksMsgBoxWarning2Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksPausedStateLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksPausedStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksPendingStateLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksPendingStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksSelectLocationLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksSelectLocationLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksSkuLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksSkuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksStateLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksUserLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksUserLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinPutawayTasksWIPStateLbl() As String
            Get
                Return ResourceManager.GetString("TinPutawayTasksWIPStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLocationCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyLocationCodeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtAssingUserLbl() As String
            Get
                Return ResourceManager.GetString("TmtAssingUserLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtCarrierNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarrierNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtCustomersCityLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCityLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInboundOrdersInterfaceBookAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtInboundOrdersInterfaceBookAlertBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInboundOrdersInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtInboundOrdersInterfaceNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInboundOrdersInterfaceNotValidBtn() As String
            Get
                Return ResourceManager.GetString("TmtInboundOrdersInterfaceNotValidBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInboundOrdersInterfaceOfLbl() As String
            Get
                Return ResourceManager.GetString("TmtInboundOrdersInterfaceOfLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInboundOrdersInterfaceSheetAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtInboundOrdersInterfaceSheetAlertBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceAllowedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceAllowedLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceAllowedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceCancelProcessAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceCancelProcessAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceChkSkipLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceChkSkipLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceDocsErrorAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceDocsErrorAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceEndProcessAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceEndProcessAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceErrorAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceErrorAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceFileNotFoundAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceFileNotFoundAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceInfoProcessGrp() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceInfoProcessGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceInvalidFileAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceInvalidFileAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceLblTSelectLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceLblTSelectLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceLogsLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceLogsLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceProcessErrorAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceProcessErrorAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceReadRecordMsg() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceReadRecordMsg", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceTErrorsLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTErrorsLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceTOmitsLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTOmitsLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceTProcessLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceTRightLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTRightLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceWaitAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceWaitAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtInterfaceWaitEndProcessAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceWaitEndProcessAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsEan13Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsEan13Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsFindFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemsFindFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterface4EventLogGpb() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterface4EventLogGpb", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterface4ProccessedRegisterLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterface4ProccessedRegisterLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterface4RightRegisterLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterface4RightRegisterLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterface4SelectedRegisterLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterface4SelectedRegisterLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterface4WrongRegisterLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterface4WrongRegisterLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterfaceNextBtn() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceNextBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsSku2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSku2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsSkuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSkuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsTypeItemLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsTypeItemLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsUomPrLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomPrLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsVo1RangeLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsVo1RangeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtPlantNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProviderInterfaceNotExistsAlert() As String
            Get
                Return ResourceManager.GetString("TmtProviderInterfaceNotExistsAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProviderInterfaceUidEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtProviderInterfaceUidEmptyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProviderNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtProviderNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProvidersAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersAddressLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProvidersContactLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersContactLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProvidersContactNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersContactNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProvidersEmailLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersEmailLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProvidersFindFrm() As String
            Get
                Return ResourceManager.GetString("TmtProvidersFindFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProvidersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProvidersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtProvidersNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProvidersPhone1Lbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersPhone1Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProvidersStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtProvidersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersUidLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesAcValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesAcValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesCeValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesCeValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesCoValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesCoValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesInValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesInValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesPeValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesPeValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesTrValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesTrValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCancelAlert() As String
            Get
                Return ResourceManager.GetString("TmtTasksCancelAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCancelLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksCancelLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCancelSuccess() As String
            Get
                Return ResourceManager.GetString("TmtTasksCancelSuccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCompleteAlert() As String
            Get
                Return ResourceManager.GetString("TmtTasksCompleteAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCompleteLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksCompleteLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCompleteSuccess() As String
            Get
                Return ResourceManager.GetString("TmtTasksCompleteSuccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksDivideAlert() As String
            Get
                Return ResourceManager.GetString("TmtTasksDivideAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksDivideSuccess() As String
            Get
                Return ResourceManager.GetString("TmtTasksDivideSuccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksEnableAlert() As String
            Get
                Return ResourceManager.GetString("TmtTasksEnableAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksEnabledLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksEnabledLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksEnableSuccess() As String
            Get
                Return ResourceManager.GetString("TmtTasksEnableSuccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksPriorityDecrementLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksPriorityDecrementLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksPriorityIncrementLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksPriorityIncrementLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksPriorityLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksPriorityLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesIBLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesIBLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesOBLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesOBLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesPCLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesPCLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesPKLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesPKLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesPWLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesPWLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesPZLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesPZLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlChekInLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlChekInLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlChekOutLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlChekOutLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlDateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlFindLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlPlateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlPlateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTruckerNameGrp() As String
            Get
                Return ResourceManager.GetString("TmtTruckerNameGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTruckerNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckerNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTruckersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersUidLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobInboundOrdersInterfaceBackBtn() As String
            Get
                Return ResourceManager.GetString("TobInboundOrdersInterfaceBackBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobInboundOrdersInterfaceDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TobInboundOrdersInterfaceDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobInboundOrdersInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TobInboundOrdersInterfaceNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobInboundOrdersInterfaceNextBtn() As String
            Get
                Return ResourceManager.GetString("TobInboundOrdersInterfaceNextBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobInboundOrdersInterfacePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobInboundOrdersInterfacePathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobInboundOrdersInterfaceTitleLbl() As String
            Get
                Return ResourceManager.GetString("TobInboundOrdersInterfaceTitleLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobInboundOrdersPrintLabelsCtlLbl() As String
            Get
                Return ResourceManager.GetString("TobInboundOrdersPrintLabelsCtlLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobInboundOrdersSendLbl() As String
            Get
                Return ResourceManager.GetString("TobInboundOrdersSendLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCopyOfLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCopyOfLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCustomerLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCustomerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersDocumentLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersDocumentLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersIdLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceSkuAddressEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceSkuAddressEmptyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceSkuNotExistsAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceSkuNotExistsAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersNoteLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersNoteLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersOrderDateLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersOrderDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersOutboundTypeLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersOutboundTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersServiceDateLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersServiceDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersStateLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VibInboundWorksTaskTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VibInboundWorksTaskTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VinLpnsVo1QtyAvailbaleLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1QtyAvailbaleLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VinPutwayTaskVO2TitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VinPutwayTaskVO2TitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VlyLocationFindDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VlyLocationFindDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VlyLocationFindFrm() As String
            Get
                Return ResourceManager.GetString("VlyLocationFindFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VlyLocationFindFrmFindFrm() As String
            Get
                Return ResourceManager.GetString("VlyLocationFindFrmFindFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VlyLocationFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("VlyLocationFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VlyLocationFindTypeLbl() As String
            Get
                Return ResourceManager.GetString("VlyLocationFindTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VlyLocationStateLbl() As String
            Get
                Return ResourceManager.GetString("VlyLocationStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VlyLocationVo1DescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VlyLocationVo1DescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VlyLocationVo1StateLbl() As String
            Get
                Return ResourceManager.GetString("VlyLocationVo1StateLbl", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
