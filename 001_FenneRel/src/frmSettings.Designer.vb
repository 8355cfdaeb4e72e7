Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbcMain As TabControl
    Friend WithEvents tpgSession As TabPage
    Friend WithEvents tpgBy As TabPage
    Friend WithEvents cboForm As ComboBox
    Friend WithEvents lblSeasonStart As Label
    Friend WithEvents cboStartSeason As ComboBox
    Friend WithEvents lblSeasonEnd As Label
    Friend WithEvents cboEndSeason As ComboBox
    Friend WithEvents lblOnlyShow As Label
    Friend WithEvents cboOnlyShow As ComboBox
    Friend WithEvents lblColor As Label
    Friend WithEvents cboColor As ComboBox
    Friend WithEvents lblSpecies As Label
    Friend WithEvents cboSpecies As ComboBox
    Friend WithEvents lblAction As Label
    Friend WithEvents cboAction As ComboBox
    Friend WithEvents lblMovement As Label
    Friend WithEvents cboMovement As ComboBox
    Friend WithEvents lblYearGroup As Label
    Friend WithEvents cboYearGroup As ComboBox
    Friend WithEvents lblResidence As Label
    Friend WithEvents cboResidence As ComboBox
    Friend WithEvents lblCertainty As Label
    Friend WithEvents cboCertainty As ComboBox
    Friend WithEvents lblLevelOfId As Label
    Friend WithEvents cboLevelOfId As ComboBox
    Friend WithEvents lblAge As Label
    Friend WithEvents cboAge As ComboBox
    Friend WithEvents lblStatus As Label
    Friend WithEvents cboStatus As ComboBox
    Friend WithEvents lblSex As Label
    Friend WithEvents chkDrawPlaceName As CheckBox
    Friend WithEvents chkDrawSortField As CheckBox
    Friend WithEvents chkDrawRegion As CheckBox
    Friend WithEvents chkDrawCounty As CheckBox
    Friend WithEvents chkDrawFipsGroup As CheckBox
    Friend WithEvents chkDrawRsciRegion As CheckBox
    Friend WithEvents chkDrawState As CheckBox
    Friend WithEvents chkDrawCountry As CheckBox
    Friend WithEvents chkDrawLocality As CheckBox
    Friend WithEvents chkDrawLatitude As CheckBox
    Friend WithEvents chkDrawLongitude As CheckBox
End Class
