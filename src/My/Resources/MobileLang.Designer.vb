Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class MobileLang

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SigrecMobile.MobileLang", GetType(MobileLang).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property AppAddBtn() As String
            Get
                Return ResourceManager.GetString("AppAddBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppBackFormBtn() As String
            Get
                Return ResourceManager.GetString("AppBackFormBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppCancelBtn() As String
            Get
                Return ResourceManager.GetString("AppCancelBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppCloseCasesEmtpyMessage() As String
            Get
                Return ResourceManager.GetString("AppCloseCasesEmtpyMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppCloseContainerEmptyMessage() As String
            Get
                Return ResourceManager.GetString("AppCloseContainerEmptyMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppCloseContainerLbl() As String
            Get
                Return ResourceManager.GetString("AppCloseContainerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppCloseContainerQuestionMessage() As String
            Get
                Return ResourceManager.GetString("AppCloseContainerQuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppCloseContainerSuccessfully() As String
            Get
                Return ResourceManager.GetString("AppCloseContainerSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppExitBtn() As String
            Get
                Return ResourceManager.GetString("AppExitBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppInputTextLocationConfirmLbl() As String
            Get
                Return ResourceManager.GetString("AppInputTextLocationConfirmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppLoginBtn() As String
            Get
                Return ResourceManager.GetString("AppLoginBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppLogoutBtn() As String
            Get
                Return ResourceManager.GetString("AppLogoutBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppLpnCaseLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnCaseLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppLpnContainerLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnContainerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppLpnLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppLpnPalletLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnPalletLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppMenuBtn() As String
            Get
                Return ResourceManager.GetString("AppMenuBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppMsgBoxAlertTitle() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxAlertTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppMsgBoxConfirmTitle() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxConfirmTitle", resourceCulture)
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

        Friend Shared ReadOnly Property AppName() As String
            Get
                Return ResourceManager.GetString("AppName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppOkBtn() As String
            Get
                Return ResourceManager.GetString("AppOkBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppOpenContainerLbl() As String
            Get
                Return ResourceManager.GetString("AppOpenContainerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppOpenContainerQuestionMessage() As String
            Get
                Return ResourceManager.GetString("AppOpenContainerQuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppPackingBtn() As String
            Get
                Return ResourceManager.GetString("AppPackingBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppPauseTaskQuestionMessage() As String
            Get
                Return ResourceManager.GetString("AppPauseTaskQuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppPickingBtn() As String
            Get
                Return ResourceManager.GetString("AppPickingBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppRefreshFormBtn() As String
            Get
                Return ResourceManager.GetString("AppRefreshFormBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppRemoveBtn() As String
            Get
                Return ResourceManager.GetString("AppRemoveBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppResourceUnavailableOffline() As String
            Get
                Return ResourceManager.GetString("AppResourceUnavailableOffline", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppSaveBtn() As String
            Get
                Return ResourceManager.GetString("AppSaveBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppSearchLbl() As String
            Get
                Return ResourceManager.GetString("AppSearchLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppSelectBtn() As String
            Get
                Return ResourceManager.GetString("AppSelectBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ConsultaMaterialFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("ConsultaMaterialFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property frmPersonalTitle() As String
            Get
                Return ResourceManager.GetString("frmPersonalTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FuntionsMenuFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("FuntionsMenuFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HelpFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("HelpFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmCodeLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmEan13Lbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmEan13Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderCheckQtyAlert() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderCheckQtyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderGetLpnCodeTextLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderGetLpnCodeTextLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderGetLpnCodeTitleLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderGetLpnCodeTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderLocationConfirm() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderLocationConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderLpnStateAlert() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderLpnStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderQtyAlert() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderQtyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderSerialNumbersAlert() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderSerialNumbersAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderSuccessfully() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderThereIsNoLpnCodeAlert() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderThereIsNoLpnCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderWithoutCodeAlert() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderWithoutCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmOrderWithoutLpnCodeAlert() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmOrderWithoutLpnCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmPackagingLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmPackagingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmQtyLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmQtyNoValidAlert() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmQtyNoValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmSkuLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmUomPrLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmUomPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderFrmUomScLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderFrmUomScLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmBackFormQuestionMessage() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmBackFormQuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmCodeLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmItemTypeLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmItemTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmPackagingLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmPackagingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmQtyLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmSerialNumbersBtn() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmSerialNumbersBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmSkuLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmStateLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmUomPrLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmUomPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderItemFrmUomScLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderItemFrmUomScLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderLineFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderLineFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderLpnItemCreatedDateLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderLpnItemCreatedDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderLpnItemExpiryDateLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderLpnItemExpiryDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderLpnItemFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderLpnItemFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderLpnItemLotLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderLpnItemLotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderLpnItemSerialLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderLpnItemSerialLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderLpnItemWeightLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderLpnItemWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderSerialNumbersFrmItemsAlert() As String
            Get
                Return ResourceManager.GetString("InboundOrderSerialNumbersFrmItemsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderSerialNumbersFrmMsgBoxContainsAlert() As String
            Get
                Return ResourceManager.GetString("InboundOrderSerialNumbersFrmMsgBoxContainsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderSerialNumbersFrmSerialNumberLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderSerialNumbersFrmSerialNumberLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderSerialNumbersFrmStatusLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderSerialNumbersFrmStatusLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundOrderSerialNumbersFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("InboundOrderSerialNumbersFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundtaskFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("InboundtaskFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmCityAlert() As String
            Get
                Return ResourceManager.GetString("IndexFrmCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmCityLbl() As String
            Get
                Return ResourceManager.GetString("IndexFrmCityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmDepotAlert() As String
            Get
                Return ResourceManager.GetString("IndexFrmDepotAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmDepotLbl() As String
            Get
                Return ResourceManager.GetString("IndexFrmDepotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("IndexFrmMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmOwnerAlert() As String
            Get
                Return ResourceManager.GetString("IndexFrmOwnerAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmOwnerLbl() As String
            Get
                Return ResourceManager.GetString("IndexFrmOwnerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmPasswordAlert() As String
            Get
                Return ResourceManager.GetString("IndexFrmPasswordAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmPasswordLbl() As String
            Get
                Return ResourceManager.GetString("IndexFrmPasswordLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmPlantLbl() As String
            Get
                Return ResourceManager.GetString("IndexFrmPlantLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmSyncConfirmQuestionMessage() As String
            Get
                Return ResourceManager.GetString("IndexFrmSyncConfirmQuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("IndexFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmUserAlert() As String
            Get
                Return ResourceManager.GetString("IndexFrmUserAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IndexFrmUserLbl() As String
            Get
                Return ResourceManager.GetString("IndexFrmUserLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InputBoxLocationFrmDuplicateAlert() As String
            Get
                Return ResourceManager.GetString("InputBoxLocationFrmDuplicateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InputBoxLocationFrmInvalidReadingAlert() As String
            Get
                Return ResourceManager.GetString("InputBoxLocationFrmInvalidReadingAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InputBoxLocationFrmLocationsNotMatchAlert() As String
            Get
                Return ResourceManager.GetString("InputBoxLocationFrmLocationsNotMatchAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InputBoxLocationFrmPlatformNotMatchAlert() As String
            Get
                Return ResourceManager.GetString("InputBoxLocationFrmPlatformNotMatchAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InputBoxLocationFrmRcp1NotMatchAlert() As String
            Get
                Return ResourceManager.GetString("InputBoxLocationFrmRcp1NotMatchAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InputBoxLocationFrmRcp2NotMatchAlert() As String
            Get
                Return ResourceManager.GetString("InputBoxLocationFrmRcp2NotMatchAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InputBoxLocationFrmRcpNotFoundAlert() As String
            Get
                Return ResourceManager.GetString("InputBoxLocationFrmRcpNotFoundAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InputBoxLocationFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("InputBoxLocationFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InputBoxLocationFrmTrafficAreaNotMatchAlert() As String
            Get
                Return ResourceManager.GetString("InputBoxLocationFrmTrafficAreaNotMatchAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("InventoryFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryTaskCycleCountingFrmTitleFrm() As String
            Get
                Return ResourceManager.GetString("InventoryTaskCycleCountingFrmTitleFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoyTaskLinesLocationCode() As String
            Get
                Return ResourceManager.GetString("InventoyTaskLinesLocationCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnDoItOIAlert() As String
            Get
                Return ResourceManager.GetString("LpnDoItOIAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnOIAlert() As String
            Get
                Return ResourceManager.GetString("LpnOIAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnOINotValidAlert() As String
            Get
                Return ResourceManager.GetString("LpnOINotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStateInternalTraffic() As String
            Get
                Return ResourceManager.GetString("LpnStateInternalTraffic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStateLocked() As String
            Get
                Return ResourceManager.GetString("LpnStateLocked", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStateNotLocated() As String
            Get
                Return ResourceManager.GetString("LpnStateNotLocated", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStateOutputTraffic() As String
            Get
                Return ResourceManager.GetString("LpnStateOutputTraffic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStatePreGenerated() As String
            Get
                Return ResourceManager.GetString("LpnStatePreGenerated", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStateResideInQuarantine() As String
            Get
                Return ResourceManager.GetString("LpnStateResideInQuarantine", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStateResideInReception() As String
            Get
                Return ResourceManager.GetString("LpnStateResideInReception", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStateResidesInInventory() As String
            Get
                Return ResourceManager.GetString("LpnStateResidesInInventory", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStateResidesInStores() As String
            Get
                Return ResourceManager.GetString("LpnStateResidesInStores", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStateResidesInWIP() As String
            Get
                Return ResourceManager.GetString("LpnStateResidesInWIP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnStateStockNotSuitable() As String
            Get
                Return ResourceManager.GetString("LpnStateStockNotSuitable", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MainMenuFrmConfigButton() As String
            Get
                Return ResourceManager.GetString("MainMenuFrmConfigButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MainMenuFrmFunctionsButton() As String
            Get
                Return ResourceManager.GetString("MainMenuFrmFunctionsButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MainMenuFrmHelpButton() As String
            Get
                Return ResourceManager.GetString("MainMenuFrmHelpButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MainMenuFrmLogoutQuestionMessage() As String
            Get
                Return ResourceManager.GetString("MainMenuFrmLogoutQuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MainMenuFrmQueriesButton() As String
            Get
                Return ResourceManager.GetString("MainMenuFrmQueriesButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MainMenuFrmRecordButton() As String
            Get
                Return ResourceManager.GetString("MainMenuFrmRecordButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MainMenuFrmSyncButton() As String
            Get
                Return ResourceManager.GetString("MainMenuFrmSyncButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MainMenuFrmTasksButton() As String
            Get
                Return ResourceManager.GetString("MainMenuFrmTasksButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MainMenuFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("MainMenuFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MainMenuFrmUpdateButton() As String
            Get
                Return ResourceManager.GetString("MainMenuFrmUpdateButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OptionsFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("OptionsFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundOrderFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("OutboundOrderFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundOrderLpnEndAlert() As String
            Get
                Return ResourceManager.GetString("OutboundOrderLpnEndAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundOrderLpnFrmConfirm() As String
            Get
                Return ResourceManager.GetString("OutboundOrderLpnFrmConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundOrderModifyItemFrmTitle() As String
            Get
                Return ResourceManager.GetString("OutboundOrderModifyItemFrmTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderFrmGetWeightText() As String
            Get
                Return ResourceManager.GetString("PackingOrderFrmGetWeightText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderFrmGetWeightTitle() As String
            Get
                Return ResourceManager.GetString("PackingOrderFrmGetWeightTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderFrmSelectCaseAlert() As String
            Get
                Return ResourceManager.GetString("PackingOrderFrmSelectCaseAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderFrmTitleFrm() As String
            Get
                Return ResourceManager.GetString("PackingOrderFrmTitleFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderFrmWeightNoneAlert() As String
            Get
                Return ResourceManager.GetString("PackingOrderFrmWeightNoneAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderLineFrmConfirmMessage() As String
            Get
                Return ResourceManager.GetString("PackingOrderLineFrmConfirmMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderLineFrmGetQtyText() As String
            Get
                Return ResourceManager.GetString("PackingOrderLineFrmGetQtyText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderLineFrmGetQtyTitle() As String
            Get
                Return ResourceManager.GetString("PackingOrderLineFrmGetQtyTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderLineFrmLpnInvalidAlert() As String
            Get
                Return ResourceManager.GetString("PackingOrderLineFrmLpnInvalidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderLineFrmLpnTypeInvalidAlert() As String
            Get
                Return ResourceManager.GetString("PackingOrderLineFrmLpnTypeInvalidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderLineFrmQtyInvalidAlert() As String
            Get
                Return ResourceManager.GetString("PackingOrderLineFrmQtyInvalidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderLineFrmQtyNoneAlert() As String
            Get
                Return ResourceManager.GetString("PackingOrderLineFrmQtyNoneAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderLineFrmTitleFrm() As String
            Get
                Return ResourceManager.GetString("PackingOrderLineFrmTitleFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderLineFrmUnselectedAlert() As String
            Get
                Return ResourceManager.GetString("PackingOrderLineFrmUnselectedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PalletOrderFrmConfirmQuestionMessage() As String
            Get
                Return ResourceManager.GetString("PalletOrderFrmConfirmQuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PalletOrderFrmLocationAlertMessage() As String
            Get
                Return ResourceManager.GetString("PalletOrderFrmLocationAlertMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PalletOrderFrmLocationConfirmMessage() As String
            Get
                Return ResourceManager.GetString("PalletOrderFrmLocationConfirmMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PalletOrderFrmLpnAlertMessage() As String
            Get
                Return ResourceManager.GetString("PalletOrderFrmLpnAlertMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PalletOrderFrmMoveSuccessfully() As String
            Get
                Return ResourceManager.GetString("PalletOrderFrmMoveSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PalletOrderFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("PalletOrderFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PalletOrderFrmValidate() As String
            Get
                Return ResourceManager.GetString("PalletOrderFrmValidate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderFrmOrderLocationConfirm() As String
            Get
                Return ResourceManager.GetString("PickingOrderFrmOrderLocationConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("PickingOrderFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmChangeLpn() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmChangeLpn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmEndTask() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmEndTask", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyConfirm() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyExceededAlert() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyExceededAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyIsNullAlert() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyIsNullAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyMinorAlert() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyMinorAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyNotValidAlert() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyOrderLbl() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyPendingLbl() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyPendingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyPickedIsNotNullAlert() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyPickedIsNotNullAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyPickedLbl() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyPickedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyPickingLbl() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyPickingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtyRemainingLbl() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtyRemainingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderLineFrmQtySuccessfully() As String
            Get
                Return ResourceManager.GetString("PickingOrderLineFrmQtySuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderPendingLpnLbl() As String
            Get
                Return ResourceManager.GetString("PickingOrderPendingLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderPickingLbl() As String
            Get
                Return ResourceManager.GetString("PickingOrderPickingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingOrderWcSelectLbl() As String
            Get
                Return ResourceManager.GetString("PickingOrderWcSelectLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFormInputTextLocationLbl() As String
            Get
                Return ResourceManager.GetString("PutawayFormInputTextLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFormInputTextSetTaskLocationLbl() As String
            Get
                Return ResourceManager.GetString("PutawayFormInputTextSetTaskLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmConfirmQuestionMessage() As String
            Get
                Return ResourceManager.GetString("PutawayFrmConfirmQuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmLocationAlertMessage() As String
            Get
                Return ResourceManager.GetString("PutawayFrmLocationAlertMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmLocationConfirmMessage() As String
            Get
                Return ResourceManager.GetString("PutawayFrmLocationConfirmMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmLocationEmpty() As String
            Get
                Return ResourceManager.GetString("PutawayFrmLocationEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmLocationEmpyAlert() As String
            Get
                Return ResourceManager.GetString("PutawayFrmLocationEmpyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmLocationLbl() As String
            Get
                Return ResourceManager.GetString("PutawayFrmLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmLpnAlertMessage() As String
            Get
                Return ResourceManager.GetString("PutawayFrmLpnAlertMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmLpnLocationNotValidAlertMessage() As String
            Get
                Return ResourceManager.GetString("PutawayFrmLpnLocationNotValidAlertMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmLpnNotFoundAlertMessage() As String
            Get
                Return ResourceManager.GetString("PutawayFrmLpnNotFoundAlertMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmLpnRIAlertMessage() As String
            Get
                Return ResourceManager.GetString("PutawayFrmLpnRIAlertMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmLpnStateNotValidAlertMessage() As String
            Get
                Return ResourceManager.GetString("PutawayFrmLpnStateNotValidAlertMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmPalletLbl() As String
            Get
                Return ResourceManager.GetString("PutawayFrmPalletLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmPutawayButton() As String
            Get
                Return ResourceManager.GetString("PutawayFrmPutawayButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmPutawaySuccessfully() As String
            Get
                Return ResourceManager.GetString("PutawayFrmPutawaySuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmReleaseLocationConfirmMessage() As String
            Get
                Return ResourceManager.GetString("PutawayFrmReleaseLocationConfirmMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmReleaseSuccessfullyAlert() As String
            Get
                Return ResourceManager.GetString("PutawayFrmReleaseSuccessfullyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("PutawayFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayManualConfirm() As String
            Get
                Return ResourceManager.GetString("PutawayManualConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayManualDoItBtn() As String
            Get
                Return ResourceManager.GetString("PutawayManualDoItBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayManualFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("PutawayManualFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PutawayRsTaskNotValidAlert() As String
            Get
                Return ResourceManager.GetString("PutawayRsTaskNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueriesMenuFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("QueriesMenuFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryItemFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("QueryItemFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryLocationFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("QueryLocationFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryLpnFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("QueryLpnFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailAuditLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailAuditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailClassificationLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailClassificationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailCreatedDateLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailCreatedDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailCreatedOnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailDescriptonLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailDescriptonLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailEan13Lbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailEan13Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailEan14Lbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailEan14Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailEmptyLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailEmptyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailExpityDateLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailExpityDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailFactorLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailFactorLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailField1Lbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailField1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailField2Lbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailField2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailField3Lbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailField3Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailField4Lbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailField4Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailField5Lbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailField5Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailItemTypeLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailItemTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailLotLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailLotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailLpnLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailModifiedOnLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailModifiedOnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailPackagingLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailPackagingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailPriceLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailPriceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailQtyLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailSerialLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailSerialLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailSku2Lbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailSku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailSkuLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailTbGeneralLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailTbGeneralLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailTbInventoryLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailTbInventoryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailTbItemLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailTbItemLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailTbSpecificLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailTbSpecificLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailUomLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryViewDetailWeighingLbl() As String
            Get
                Return ResourceManager.GetString("QueryViewDetailWeighingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RecepcionTareasTitleLbl() As String
            Get
                Return ResourceManager.GetString("RecepcionTareasTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocateConfirm1() As String
            Get
                Return ResourceManager.GetString("RelocateConfirm1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocateConfirm2() As String
            Get
                Return ResourceManager.GetString("RelocateConfirm2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocateDoIt() As String
            Get
                Return ResourceManager.GetString("RelocateDoIt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocateLocactionBtn() As String
            Get
                Return ResourceManager.GetString("RelocateLocactionBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocateLpnFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("RelocateLpnFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocateNotValidAlert() As String
            Get
                Return ResourceManager.GetString("RelocateNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocationFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("RelocationFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocationLocShortTbDst() As String
            Get
                Return ResourceManager.GetString("RelocationLocShortTbDst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocationLocTbDst() As String
            Get
                Return ResourceManager.GetString("RelocationLocTbDst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocationLpnBtn() As String
            Get
                Return ResourceManager.GetString("RelocationLpnBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocationLpnLocation() As String
            Get
                Return ResourceManager.GetString("RelocationLpnLocation", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocationLpnSelectedDst() As String
            Get
                Return ResourceManager.GetString("RelocationLpnSelectedDst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocationLpnSelectedSrc() As String
            Get
                Return ResourceManager.GetString("RelocationLpnSelectedSrc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocationLpnSourceLbl() As String
            Get
                Return ResourceManager.GetString("RelocationLpnSourceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelocationLpnTbSrc() As String
            Get
                Return ResourceManager.GetString("RelocationLpnTbSrc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReplenishTaskMsgBoxConfirm() As String
            Get
                Return ResourceManager.GetString("ReplenishTaskMsgBoxConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReplenishTaskQtyNotValidAlert() As String
            Get
                Return ResourceManager.GetString("ReplenishTaskQtyNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReplenishTaskSuccessfully() As String
            Get
                Return ResourceManager.GetString("ReplenishTaskSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SelectCaseFrmTextLbl() As String
            Get
                Return ResourceManager.GetString("SelectCaseFrmTextLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SelectCaseFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("SelectCaseFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SelectItemFrmTextLbl() As String
            Get
                Return ResourceManager.GetString("SelectItemFrmTextLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SelectItemFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("SelectItemFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StoreFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("StoreFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SyncFrmChkItemsLbl() As String
            Get
                Return ResourceManager.GetString("SyncFrmChkItemsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SyncFrmChkPersonsLbl() As String
            Get
                Return ResourceManager.GetString("SyncFrmChkPersonsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SyncFrmChkRackPositionsLbl() As String
            Get
                Return ResourceManager.GetString("SyncFrmChkRackPositionsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SyncFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("SyncFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmCompleteLbl() As String
            Get
                Return ResourceManager.GetString("TasksFrmCompleteLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmCompleteTaskByKeyMessage() As String
            Get
                Return ResourceManager.GetString("TasksFrmCompleteTaskByKeyMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmCompleteTaskNotificationMessage() As String
            Get
                Return ResourceManager.GetString("TasksFrmCompleteTaskNotificationMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmCompleteTaskQuestionMessage() As String
            Get
                Return ResourceManager.GetString("TasksFrmCompleteTaskQuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmPauseTaskByKeyMessage() As String
            Get
                Return ResourceManager.GetString("TasksFrmPauseTaskByKeyMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmPausetLbl() As String
            Get
                Return ResourceManager.GetString("TasksFrmPausetLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmRefreshTasksLbl() As String
            Get
                Return ResourceManager.GetString("TasksFrmRefreshTasksLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmResumetLbl() As String
            Get
                Return ResourceManager.GetString("TasksFrmResumetLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmStartLbl() As String
            Get
                Return ResourceManager.GetString("TasksFrmStartLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmStartTaskByKeyMessage() As String
            Get
                Return ResourceManager.GetString("TasksFrmStartTaskByKeyMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("TasksFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TasksFrmUpdatedTasksLbl() As String
            Get
                Return ResourceManager.GetString("TasksFrmUpdatedTasksLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TaskStateActive() As String
            Get
                Return ResourceManager.GetString("TaskStateActive", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TaskStateCancelled() As String
            Get
                Return ResourceManager.GetString("TaskStateCancelled", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TaskStateComplete() As String
            Get
                Return ResourceManager.GetString("TaskStateComplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TaskStatePaused() As String
            Get
                Return ResourceManager.GetString("TaskStatePaused", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TaskStatePending() As String
            Get
                Return ResourceManager.GetString("TaskStatePending", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TaskStateWorkInProgress() As String
            Get
                Return ResourceManager.GetString("TaskStateWorkInProgress", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinInvcDeleteConfirm() As String
            Get
                Return ResourceManager.GetString("TinInvcDeleteConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinInvcDeleteSuccessfully() As String
            Get
                Return ResourceManager.GetString("TinInvcDeleteSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinInventoryCountQty() As String
            Get
                Return ResourceManager.GetString("TinInventoryCountQty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinInventoryTaskLineCountSuccess() As String
            Get
                Return ResourceManager.GetString("TinInventoryTaskLineCountSuccess", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinInventoryTaskLineItemIsBlank() As String
            Get
                Return ResourceManager.GetString("TinInventoryTaskLineItemIsBlank", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinInventoryTaskLineLocationIsBlank() As String
            Get
                Return ResourceManager.GetString("TinInventoryTaskLineLocationIsBlank", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinInventoryTaskLineLpnIsBlank() As String
            Get
                Return ResourceManager.GetString("TinInventoryTaskLineLpnIsBlank", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinInventoryTaskLineQtyIsBlank() As String
            Get
                Return ResourceManager.GetString("TinInventoryTaskLineQtyIsBlank", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinInventoryTaskRcConfirm() As String
            Get
                Return ResourceManager.GetString("TinInventoryTaskRcConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinInventoryTaskRcSuccess() As String
            Get
                Return ResourceManager.GetString("TinInventoryTaskRcSuccess", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinItemCodeNotFound() As String
            Get
                Return ResourceManager.GetString("TinItemCodeNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinItemLocationCodeNotFound() As String
            Get
                Return ResourceManager.GetString("TinItemLocationCodeNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinItemLPNCodeNotFound() As String
            Get
                Return ResourceManager.GetString("TinItemLPNCodeNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnCodeNotFound() As String
            Get
                Return ResourceManager.GetString("TinLpnCodeNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnsLocationLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnsLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnStateConstrainCSAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnStateConstrainCSAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnStateConstrainPLAlert() As String
            Get
                Return ResourceManager.GetString("TinLpnStateConstrainPLAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesDepthLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesDepthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesHeightLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesHeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesVolumeLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesVolumeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesWidthLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesWidthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsCreatedDateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsCreatedDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsExpiryDateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsExpiryDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsLotLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsLotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSerialLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSerialLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSkuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsWeightLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPickingOfLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingOfLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionConfirm1() As String
            Get
                Return ResourceManager.GetString("TransactionConfirm1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionConfirm2() As String
            Get
                Return ResourceManager.GetString("TransactionConfirm2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionConfirm3() As String
            Get
                Return ResourceManager.GetString("TransactionConfirm3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionDoIt() As String
            Get
                Return ResourceManager.GetString("TransactionDoIt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionEmptyItemSelectAlert() As String
            Get
                Return ResourceManager.GetString("TransactionEmptyItemSelectAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnBtn() As String
            Get
                Return ResourceManager.GetString("TransactionLpnBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnCorrectAlert() As String
            Get
                Return ResourceManager.GetString("TransactionLpnCorrectAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnDestinationLbl() As String
            Get
                Return ResourceManager.GetString("TransactionLpnDestinationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("TransactionLpnFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnMsgBoxAlert() As String
            Get
                Return ResourceManager.GetString("TransactionLpnMsgBoxAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnMsgBoxConfirm() As String
            Get
                Return ResourceManager.GetString("TransactionLpnMsgBoxConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnQtyLbl() As String
            Get
                Return ResourceManager.GetString("TransactionLpnQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnQtyNotValid2Alert() As String
            Get
                Return ResourceManager.GetString("TransactionLpnQtyNotValid2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnQtyNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TransactionLpnQtyNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnQtyTitleLbl() As String
            Get
                Return ResourceManager.GetString("TransactionLpnQtyTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnQuestionMessage() As String
            Get
                Return ResourceManager.GetString("TransactionLpnQuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnSourceLbl() As String
            Get
                Return ResourceManager.GetString("TransactionLpnSourceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnTbDst() As String
            Get
                Return ResourceManager.GetString("TransactionLpnTbDst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransactionLpnTbSrc() As String
            Get
                Return ResourceManager.GetString("TransactionLpnTbSrc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TransferFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("TransferFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("UpdateFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ViewDetailSkuSelectLbl() As String
            Get
                Return ResourceManager.GetString("ViewDetailSkuSelectLbl", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
