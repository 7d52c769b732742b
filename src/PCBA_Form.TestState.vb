Imports System.Runtime.InteropServices

Partial Public Class PCBA_Form
    Inherits System.Windows.Forms.Form

    REM==============================================================================
    REM    PCBA測試項目以及次序設定
    REM==============================================================================
    Private Enum PCBA_TEST_STATE
        REM---載入與初始化
        PCBA_INIT
        ''' <summary>
        ''' PCBA_INIT is 0 and each later member counts up by one in declaration order, so
        ''' inserting, removing or moving a member renumbers every state below it.
        ''' </summary>
        PCBA_WAIT_PC

        PCBA_PIN_SHORT_GND_TEST
        PCBA_PIN_SHORT_VDD_TEST

        PCBA_ID_TEST
        PCBA_FLASH_TEST
        PCBA_INA226_TPA626_TEST
        PCBA_FUSB302_TEST
        PCBA_AZAW2211F_U7_TEST
        PCBA_AZAW2211F_U11_TEST

        PCBA_OTHER_TEST

        PCBA_SHORT_TEST
        PCBA_BTN_INIT     '匯入連線資訊
        PCBA_BTN_TEST
        PCBA_BTN_TEST_DISP  '顯示結果

        REM---USB連線狀態測試
        PCBA_CABLE_CONN_INIT
        PCBA_CABLE_CONN_TEST
        PCBA_CABLE_CONN_WT_PLUGOUT
        REM---USBAD接頭測試
        PCBA_AD_TYPEC_INIT
        PCBA_AD_TYPEC_TEST
        PCBA_AD_TYPEC_DISP
        REM---LightningAD接頭測試
        PCBA_AD_LIGHTNING_INIT
        PCBA_AD_LIGHTNING_TEST
        PCBA_AD_LIGHTNING_DISP
        REM===================
        REM---Power INA Test C In, A Out Port
        PCBA_INA_C_IN_AOUT_INIT
        ''' <summary>
        ''' Each power group takes consecutive values: INIT, WT_PLUGIN, its tests, DISP, then
        ''' WT_PLUGOUT. The C-out groups test 5V before 9V.
        ''' </summary>
        PCBA_INA_C_IN_AOUT_WT_PLUGIN
        PCBA_INA_C_IN_AOUT_TEST
        PCBA_INA_C_IN_AOUT_TEST_DISP
        PCBA_INA_C_IN_AOUT_WT_PLUGOUT
        REM---Power INA Test C In, C out port
        PCBA_INA_C_IN_COUT_INIT
        PCBA_INA_C_IN_COUT_WT_PLUGIN
        PCBA_INA_C_IN_COUT_TEST_5V
        PCBA_INA_C_IN_COUT_TEST_9V
        PCBA_INA_C_IN_COUT_TEST_DISP
        PCBA_INA_C_IN_COUT_WT_PLUGOUT
        REM---Power INA Test L In, A out port
        PCBA_INA_L_IN_AOUT_INIT
        PCBA_INA_L_IN_AOUT_WT_PLUGIN
        PCBA_INA_L_IN_AOUT_TEST
        PCBA_INA_L_IN_AOUT_TEST_DISP
        PCBA_INA_L_IN_AOUT_WT_PLUGOUT
        REM---Power INA Test L In, C out port
        PCBA_INA_L_IN_COUT_INIT
        PCBA_INA_L_IN_COUT_WT_PLUGIN
        PCBA_INA_L_IN_COUT_TEST_5V
        PCBA_INA_L_IN_COUT_TEST_9V
        PCBA_INA_L_IN_COUT_TEST_DISP
        PCBA_INA_L_IN_COUT_WT_PLUGOUT

        REM===================
        REM---其他測試
        REM---測試完畢
        PCBA_DONE

    End Enum
End Class
