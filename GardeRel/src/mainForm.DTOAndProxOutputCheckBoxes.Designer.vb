Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents CBProxOP3_9 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP3_8 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP3_7 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP3_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP3_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP3_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP3_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP3_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP3_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP3_0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP1_9 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP1_8 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP1_7 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP1_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP1_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBProxOP1_0 As System.Windows.Forms.CheckBox
    Friend WithEvents LaDTOOP3 As System.Windows.Forms.Label
    Friend WithEvents LaDTOOP2 As System.Windows.Forms.Label
    Friend WithEvents CBDTOOP1_0 As System.Windows.Forms.CheckBox
    Friend WithEvents LaDTOOP1 As System.Windows.Forms.Label
    Friend WithEvents CBDTOOP1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP3_9 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP3_8 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP3_7 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP3_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP1_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP3_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP1_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP3_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP1_7 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP3_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP1_8 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP3_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP1_9 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP3_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP2_0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP3_0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP2_1 As System.Windows.Forms.CheckBox

End Class
