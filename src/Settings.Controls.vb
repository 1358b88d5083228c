' Declares the controls of the Settings form as Friend WithEvents fields, so code anywhere in this
' partial class can handle their events through Handles clauses and code in the same assembly can
' read or set them. Because each field is WithEvents, assigning a different control instance to it
' moves any Handles-clause handlers from the old object to the new one, and assigning Nothing
' detaches them.
Partial Public Class Settings
    Inherits System.Windows.Forms.Form
    Friend WithEvents chkFitScreenP As System.Windows.Forms.CheckBox
    Friend WithEvents lblLandscape As System.Windows.Forms.Label
    Friend WithEvents btnBackColor As System.Windows.Forms.Button
    Friend WithEvents pcbBackColor As System.Windows.Forms.PictureBox
    Friend WithEvents txtWallL As System.Windows.Forms.TextBox
    Friend WithEvents txtWallP As System.Windows.Forms.TextBox
    Friend WithEvents lblPortrait As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just as a user click does, so handlers run
    ''' during programmatic loading of values as well.
    ''' </summary>
    Friend WithEvents chkFadeSlides As System.Windows.Forms.CheckBox
    Friend WithEvents chkFadeInOut As System.Windows.Forms.CheckBox
    Friend WithEvents chkViewWelcome As System.Windows.Forms.CheckBox
    Friend WithEvents btnTopTextCol As System.Windows.Forms.Button
    Friend WithEvents pcbTopTextCol As System.Windows.Forms.PictureBox
    Friend WithEvents btnTopBarCol As System.Windows.Forms.Button
    Friend WithEvents pcbTopBarCol As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Value is an Integer bounded by Minimum and Maximum, and assigning a number outside that
    ''' range throws ArgumentOutOfRangeException, so stored settings should be range-checked before
    ''' being written here.
    ''' </summary>
    Friend WithEvents tbBottomBarTransp As System.Windows.Forms.TrackBar
    Friend WithEvents lblBottomTransp As System.Windows.Forms.Label
    Friend WithEvents tbTopBarTransp As System.Windows.Forms.TrackBar
    Friend WithEvents lblTopTransp As System.Windows.Forms.Label
    Friend WithEvents lblSelectPage As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Value is a Decimal, so code reading it as a page count must convert it.
    ''' </summary>
    Friend WithEvents nudNPages As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTotlaNPages As System.Windows.Forms.Label
    Friend WithEvents nudIcosPage As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblIconsXPage As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 while no item is chosen, so code reading the selected page must handle
    ''' that case before indexing with it.
    ''' </summary>
    Friend WithEvents cmbPage As System.Windows.Forms.ComboBox
    Friend WithEvents btnIcosColor As System.Windows.Forms.Button
    Friend WithEvents pcbIcosColor As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    ''' <summary>
    ''' As with every NumericUpDown here, Value is a Decimal, and assigning one outside Minimum to
    ''' Maximum throws rather than clamping.
    ''' </summary>
    Friend WithEvents nudDimAltIco As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents nudDimLargIco As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlBackColor As System.Windows.Forms.Panel
    Friend WithEvents lblAnimation As System.Windows.Forms.Label
    Friend WithEvents cmbAnimation As System.Windows.Forms.ComboBox
    Friend WithEvents pnlBackground As System.Windows.Forms.Panel
    ''' <summary>
    ''' These browse and delete controls are PictureBoxes, not Buttons, so they react to Click but
    ''' cannot take keyboard focus through Tab.
    ''' </summary>
    Friend WithEvents btnBrowseP As System.Windows.Forms.PictureBox
    Friend WithEvents btnDelL As System.Windows.Forms.PictureBox
    Friend WithEvents btnDelP As System.Windows.Forms.PictureBox
    Friend WithEvents btnBrowseL As System.Windows.Forms.PictureBox
    Friend WithEvents pnlBackAll As System.Windows.Forms.Panel
    Friend WithEvents lblBackground As System.Windows.Forms.Label
    Friend WithEvents lblBars As System.Windows.Forms.Label
    Friend WithEvents pnlTopBarOut As System.Windows.Forms.Panel
    Friend WithEvents lblIcons As System.Windows.Forms.Label
    Friend WithEvents pnlShadowOut As System.Windows.Forms.Panel
    Friend WithEvents pcbIcosShadowColor As System.Windows.Forms.PictureBox
    Friend WithEvents btnShadow As System.Windows.Forms.Button
    Friend WithEvents lblVarOptions As System.Windows.Forms.Label
    Friend WithEvents pnlIconTextOut As System.Windows.Forms.Panel
    Friend WithEvents pnlTopTextOut As System.Windows.Forms.Panel
    Friend WithEvents chkShowIcoNames As System.Windows.Forms.CheckBox
    Friend WithEvents btnDelSound As System.Windows.Forms.PictureBox
    Friend WithEvents btnBrowseSound As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Assigning Text from code raises TextChanged, the same as typing.
    ''' </summary>
    Friend WithEvents txtStartSound As System.Windows.Forms.TextBox
    Friend WithEvents lblStartSound As System.Windows.Forms.Label
    Friend WithEvents chkFitScreenL As System.Windows.Forms.CheckBox
    Friend WithEvents chkWinStartup As System.Windows.Forms.CheckBox
    Friend WithEvents tbVelSlide As System.Windows.Forms.TrackBar
    Friend WithEvents lblSpeedSlide As System.Windows.Forms.Label
    Friend WithEvents chkVisNDay As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisDay As System.Windows.Forms.CheckBox
End Class
