Partial Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxRelayGInvert As CheckBox
    Friend WithEvents CheckBoxRelayFInvert As CheckBox
    Friend WithEvents CheckBoxRelayEInvert As CheckBox
    Friend WithEvents CheckBoxRelayBInvert As CheckBox
    Friend WithEvents CheckBoxRelayDInvert As CheckBox
    Friend WithEvents CheckBoxRelayCInvert As CheckBox
    Friend WithEvents CheckBoxRelayAInvert As CheckBox
    Friend WithEvents GroupBoxRelayFollowers As GroupBox
    Friend WithEvents ComboBoxRelayFollowerPinRelay7 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerCloseDelayUnitsRelay7 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerOpenDelayUnitsRelay7 As ComboBox
    Friend WithEvents TextBoxRelayFollowerCloseDelayRelay7 As TextBox
    Friend WithEvents TextBoxRelayFollowerOpenDelayRelay7 As TextBox
    Friend WithEvents ComboBoxRelayFollowerPinRelay6 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerCloseDelayUnitsRelay6 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerOpenDelayUnitsRelay6 As ComboBox
    Friend WithEvents TextBoxRelayFollowerCloseDelayRelay6 As TextBox
    Friend WithEvents TextBoxRelayFollowerOpenDelayRelay6 As TextBox
    Friend WithEvents ComboBoxRelayFollowerPinRelay5 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerCloseDelayUnitsRelay5 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerOpenDelayUnitsRelay5 As ComboBox
    Friend WithEvents TextBoxRelayFollowerCloseDelayRelay5 As TextBox
    Friend WithEvents TextBoxRelayFollowerOpenDelayRelay5 As TextBox
    Friend WithEvents CheckBoxRelayFollowerInvertRelay7 As CheckBox
    Friend WithEvents LabelRelayFollowerRelay7 As Label
    Friend WithEvents CheckBoxRelayFollowerInvertRelay6 As CheckBox
    Friend WithEvents LabelRelayFollowerRelay6 As Label
    Friend WithEvents CheckBoxRelayFollowerInvertRelay5 As CheckBox
    Friend WithEvents LabelRelayFollowerRelay5 As Label
    Friend WithEvents ComboBoxRelayFollowerPinRelay4 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerPinRelay3 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerPinRelay2 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerPinRelay1 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerCloseDelayUnitsRelay4 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerCloseDelayUnitsRelay3 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerCloseDelayUnitsRelay2 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerCloseDelayUnitsRelay1 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerOpenDelayUnitsRelay4 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerOpenDelayUnitsRelay3 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerOpenDelayUnitsRelay2 As ComboBox
    Friend WithEvents ComboBoxRelayFollowerOpenDelayUnitsRelay1 As ComboBox
End Class
