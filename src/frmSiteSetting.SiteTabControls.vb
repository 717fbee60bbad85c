' Declares the site-setting window's controls as public WithEvents fields: twenty-nine radio
' buttons, a site-name label, a group box, a tab page, and check boxes paired by name with text
' boxes or combo boxes for pipe, lining, sensor, frequency and fluid values. Because the fields
' are WithEvents, any method whose Handles clause names one of them gets that control's events.
' Assigning a different control to such a field moves that binding to the new control.
Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Under WinForms AutoCheck, radio buttons that share one parent container are mutually
    ''' exclusive, so the container each button sits in decides which of these can be checked
    ''' together.
    ''' </summary>
    Public WithEvents Option29 As System.Windows.Forms.RadioButton
    Public WithEvents Option28 As System.Windows.Forms.RadioButton
    Public WithEvents Option27 As System.Windows.Forms.RadioButton
    Public WithEvents Option26 As System.Windows.Forms.RadioButton
    Public WithEvents Option25 As System.Windows.Forms.RadioButton
    Public WithEvents Option24 As System.Windows.Forms.RadioButton
    Public WithEvents Option23 As System.Windows.Forms.RadioButton
    Public WithEvents Option22 As System.Windows.Forms.RadioButton
    Public WithEvents Option21 As System.Windows.Forms.RadioButton
    Public WithEvents Option20 As System.Windows.Forms.RadioButton
    Public WithEvents Option19 As System.Windows.Forms.RadioButton
    Public WithEvents Option18 As System.Windows.Forms.RadioButton
    Public WithEvents Option17 As System.Windows.Forms.RadioButton
    Public WithEvents Option16 As System.Windows.Forms.RadioButton
    Public WithEvents Option15 As System.Windows.Forms.RadioButton
    Public WithEvents Option14 As System.Windows.Forms.RadioButton
    Public WithEvents Option13 As System.Windows.Forms.RadioButton
    Public WithEvents Option12 As System.Windows.Forms.RadioButton
    Public WithEvents Option11 As System.Windows.Forms.RadioButton
    Public WithEvents Option10 As System.Windows.Forms.RadioButton
    Public WithEvents Option9 As System.Windows.Forms.RadioButton
    Public WithEvents Option8 As System.Windows.Forms.RadioButton
    Public WithEvents Option7 As System.Windows.Forms.RadioButton
    Public WithEvents Option6 As System.Windows.Forms.RadioButton
    Public WithEvents Option5 As System.Windows.Forms.RadioButton
    Public WithEvents Option4 As System.Windows.Forms.RadioButton
    Public WithEvents Option3 As System.Windows.Forms.RadioButton
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' As public fields, these controls can be read or replaced by any code that holds a reference
    ''' to the form.
    ''' </summary>
    Public WithEvents lbSiteName As System.Windows.Forms.Label
    Public WithEvents grpSiteSet As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents chkCheck2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The Check2/Text2 suffix pairs this check box with SENSOR_SPACINGText2 only by name; these
    ''' declarations keep no link between the two controls' states.
    ''' </summary>
    Public WithEvents SENSOR_SPACINGCheck2 As System.Windows.Forms.CheckBox
    Public WithEvents SENSOR_SPACINGText2 As System.Windows.Forms.TextBox
    Public WithEvents OUTER_DIAMETERText As System.Windows.Forms.TextBox
    Public WithEvents OUTER_DIAMETER As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' From here on, each check box carries the bare parameter name, and its input control adds a
    ''' Text or Combo suffix.
    ''' </summary>
    Public WithEvents PIPE_MATERIAL As System.Windows.Forms.CheckBox
    Public WithEvents TRANS_FREQUENCY As System.Windows.Forms.CheckBox
    Public WithEvents PIPE_MATERIALCombo As System.Windows.Forms.ComboBox
    Public WithEvents TRANS_FREQUENCYText As System.Windows.Forms.TextBox
    Public WithEvents LINING_MATERIAL As System.Windows.Forms.CheckBox
    Public WithEvents LINING_MATERIALCombo As System.Windows.Forms.ComboBox
    Public WithEvents LINING_S_V As System.Windows.Forms.CheckBox
    Public WithEvents LINING_S_VText As System.Windows.Forms.TextBox
    Public WithEvents LINING_THICKNESS As System.Windows.Forms.CheckBox
    Public WithEvents LINING_THICKNESSText As System.Windows.Forms.TextBox
    Public WithEvents KIND_OF_FLUID As System.Windows.Forms.CheckBox
End Class
