<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdjustment
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabAdjustment As System.Windows.Forms.TabControl
    Friend WithEvents TabPageGeneral As System.Windows.Forms.TabPage
    Friend WithEvents TabPageAV As System.Windows.Forms.TabPage
    Friend WithEvents TabPageVGA As System.Windows.Forms.TabPage
    Friend WithEvents TabPageHDMI As System.Windows.Forms.TabPage
    Friend WithEvents BtnADCBluGainM As System.Windows.Forms.Button
    Friend WithEvents BtnADCBluGainP As System.Windows.Forms.Button
    Friend WithEvents BtnADCGrnGainM As System.Windows.Forms.Button
    Friend WithEvents BtnADCGrnGainP As System.Windows.Forms.Button
    Friend WithEvents BtnADCRedGainM As System.Windows.Forms.Button
    Friend WithEvents BtnADCRedGainP As System.Windows.Forms.Button
    Friend WithEvents BtnADCBluOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnADCBluOffsetP As System.Windows.Forms.Button
    Friend WithEvents BtnADCGrnOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnADCGrnOffsetP As System.Windows.Forms.Button
    Friend WithEvents BtnADCRedOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnADCRedOffsetP As System.Windows.Forms.Button
    Friend WithEvents BtnVBorderM As System.Windows.Forms.Button
    Friend WithEvents BtnVBorderP As System.Windows.Forms.Button
    Friend WithEvents BtnHBorderM As System.Windows.Forms.Button
    Friend WithEvents BtnHBorderP As System.Windows.Forms.Button
    Friend WithEvents BtnBackLightM As System.Windows.Forms.Button
    Friend WithEvents BtnBackLightP As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents HSBacklight As System.Windows.Forms.HScrollBar
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents HSVerBorder As System.Windows.Forms.HScrollBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HSHorBorder As System.Windows.Forms.HScrollBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents HSADC_BluGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents HSADC_GrnGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents HSADC_RedGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents HSADC_BluOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents HSADC_GrnOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents HSADC_RedOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnAV_VSizeM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_VSizeP As System.Windows.Forms.Button
    Friend WithEvents BtnAV_HSizeM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_HSizeP As System.Windows.Forms.Button
    Friend WithEvents BtnAV_VPosM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_VPosP As System.Windows.Forms.Button
    Friend WithEvents BtnAV_HPosM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_HPosP As System.Windows.Forms.Button
    Friend WithEvents HScrollBar16 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents HSAV_HSize As System.Windows.Forms.HScrollBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents HSAV_VPos As System.Windows.Forms.HScrollBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents HSAV_HPos As System.Windows.Forms.HScrollBar
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BtnAV_SharpnessM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_SharpnessP As System.Windows.Forms.Button
    Friend WithEvents HSAV_Sharpness As System.Windows.Forms.HScrollBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnAV_HueP As System.Windows.Forms.Button
    Friend WithEvents BtnAV_SaturationP As System.Windows.Forms.Button
    Friend WithEvents BtnAV_SaturationM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_HueM As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents HSAV_BluGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents HSAV_GrnGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents HSAV_RedGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents HSAV_BluOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents HSAV_GrnOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents HSAV_RedOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents HSAV_Saturation As System.Windows.Forms.HScrollBar
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents HSAV_Hue As System.Windows.Forms.HScrollBar
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents BtnAV_BluGainM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_BluGainP As System.Windows.Forms.Button
    Friend WithEvents BtnAV_GrnGainM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_GrnGainP As System.Windows.Forms.Button
    Friend WithEvents BtnAV_RedGainM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_RedGainP As System.Windows.Forms.Button
    Friend WithEvents BtnAV_BluOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_BluOffsetP As System.Windows.Forms.Button
    Friend WithEvents BtnAV_GrnOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_GrnOffsetP As System.Windows.Forms.Button
    Friend WithEvents BtnAV_RedOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnAV_RedOffsetP As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnPCBluGainM As System.Windows.Forms.Button
    Friend WithEvents BtnPCBluGainP As System.Windows.Forms.Button
    Friend WithEvents BtnPCGrnGainM As System.Windows.Forms.Button
    Friend WithEvents BtnPCGrnGainP As System.Windows.Forms.Button
    Friend WithEvents BtnPCRedGainM As System.Windows.Forms.Button
    Friend WithEvents BtnPCRedGainP As System.Windows.Forms.Button
    Friend WithEvents BtnPCBluOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnPCBluOffsetP As System.Windows.Forms.Button
    Friend WithEvents BtnPCGrnOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnPCGrnOffsetP As System.Windows.Forms.Button
    Friend WithEvents BtnPCRedOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnPCRedOffsetP As System.Windows.Forms.Button
    Friend WithEvents HSPC_BluGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents HSPC_GrnGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents HSPC_RedGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents HSPC_BluOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents HSPC_GrnOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents HSPC_RedOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnPCVerPosM As System.Windows.Forms.Button
    Friend WithEvents BtnPCVerPosP As System.Windows.Forms.Button
    Friend WithEvents BtnPCHorPosM As System.Windows.Forms.Button
    Friend WithEvents BtnPCHorPosP As System.Windows.Forms.Button
    Friend WithEvents HSPC_VerPos As System.Windows.Forms.HScrollBar
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents HSPC_HorPos As System.Windows.Forms.HScrollBar
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents HSDVI_BluGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents HSDVI_GrnGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents HSDVI_RedGain As System.Windows.Forms.HScrollBar
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents HSDVI_BluOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents HSDVI_GrnOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents HSDVI_RedOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents BtnDVIBluGainM As System.Windows.Forms.Button
    Friend WithEvents BtnDVIBluGainP As System.Windows.Forms.Button
    Friend WithEvents BtnDVIGrnGainM As System.Windows.Forms.Button
    Friend WithEvents BtnDVIGrnGainP As System.Windows.Forms.Button
    Friend WithEvents BtnDVIRedGainM As System.Windows.Forms.Button
    Friend WithEvents BtnDVIRedGainP As System.Windows.Forms.Button
    Friend WithEvents BtnDVIBluOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnDVIBluOffsetP As System.Windows.Forms.Button
    Friend WithEvents BtnDVIGrnOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnDVIGrnOffsetP As System.Windows.Forms.Button
    Friend WithEvents BtnDVIRedOffsetM As System.Windows.Forms.Button
    Friend WithEvents BtnDVIRedOffsetP As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NumStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents HSPC_Contrast As System.Windows.Forms.HScrollBar
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents HSPC_Brightness As System.Windows.Forms.HScrollBar
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents HSAV_Contrast As System.Windows.Forms.HScrollBar
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents HSAV_Brightness As System.Windows.Forms.HScrollBar
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents HScrollBar2 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents RadSelf As System.Windows.Forms.RadioButton
    Friend WithEvents RadAll As System.Windows.Forms.RadioButton
    Friend WithEvents RadSelect As System.Windows.Forms.RadioButton
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ComColorTemp As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComMode As System.Windows.Forms.ComboBox
    Friend WithEvents BtnChangeColorTemp As System.Windows.Forms.Button
    Friend WithEvents BtnChangeMode As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents HScrollBar3 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents HScrollBar4 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents HScrollBar5 As System.Windows.Forms.HScrollBar
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents HScrollBar6 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents HScrollBar7 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents HScrollBar8 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents HScrollBar9 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents HScrollBar10 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TabSpecialTab As System.Windows.Forms.TabPage
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Num480VSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num480VPos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num480HSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num480HPos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Num720VSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Num720VPos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Num720HSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Num720HPos As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents NumVerOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHorOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents BtnVerSize As System.Windows.Forms.Button
    Friend WithEvents BtnHorSize As System.Windows.Forms.Button
    Friend WithEvents NumVerSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents NumHorSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents BtnVerOffset As System.Windows.Forms.Button
    Friend WithEvents BtnHorOffset As System.Windows.Forms.Button
    Friend WithEvents NumVerSizeH As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHorSizeH As System.Windows.Forms.NumericUpDown

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdjustment))
        Me.TabAdjustment = New System.Windows.Forms.TabControl
        Me.TabPageGeneral = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.HSADC_BluGain = New System.Windows.Forms.HScrollBar
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.HSADC_GrnGain = New System.Windows.Forms.HScrollBar
        Me.Label8 = New System.Windows.Forms.Label
        Me.HSADC_RedGain = New System.Windows.Forms.HScrollBar
        Me.Label9 = New System.Windows.Forms.Label
        Me.HSADC_BluOffset = New System.Windows.Forms.HScrollBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.HSADC_GrnOffset = New System.Windows.Forms.HScrollBar
        Me.Label5 = New System.Windows.Forms.Label
        Me.HSADC_RedOffset = New System.Windows.Forms.HScrollBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.BtnADCRedGainM = New System.Windows.Forms.Button
        Me.BtnADCRedGainP = New System.Windows.Forms.Button
        Me.BtnADCBluGainM = New System.Windows.Forms.Button
        Me.BtnADCBluOffsetM = New System.Windows.Forms.Button
        Me.BtnADCBluGainP = New System.Windows.Forms.Button
        Me.BtnADCBluOffsetP = New System.Windows.Forms.Button
        Me.BtnADCGrnGainM = New System.Windows.Forms.Button
        Me.BtnADCGrnOffsetM = New System.Windows.Forms.Button
        Me.BtnADCGrnGainP = New System.Windows.Forms.Button
        Me.BtnADCGrnOffsetP = New System.Windows.Forms.Button
        Me.BtnADCRedOffsetM = New System.Windows.Forms.Button
        Me.BtnADCRedOffsetP = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.HSVerBorder = New System.Windows.Forms.HScrollBar
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComColorTemp = New System.Windows.Forms.ComboBox
        Me.HSHorBorder = New System.Windows.Forms.HScrollBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComMode = New System.Windows.Forms.ComboBox
        Me.HSBacklight = New System.Windows.Forms.HScrollBar
        Me.Label19 = New System.Windows.Forms.Label
        Me.BtnBackLightP = New System.Windows.Forms.Button
        Me.BtnBackLightM = New System.Windows.Forms.Button
        Me.BtnVBorderM = New System.Windows.Forms.Button
        Me.BtnHBorderP = New System.Windows.Forms.Button
        Me.BtnHBorderM = New System.Windows.Forms.Button
        Me.BtnVBorderP = New System.Windows.Forms.Button
        Me.BtnChangeColorTemp = New System.Windows.Forms.Button
        Me.BtnChangeMode = New System.Windows.Forms.Button
        Me.TabPageAV = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.HScrollBar3 = New System.Windows.Forms.HScrollBar
        Me.Label13 = New System.Windows.Forms.Label
        Me.HScrollBar4 = New System.Windows.Forms.HScrollBar
        Me.Label14 = New System.Windows.Forms.Label
        Me.Button26 = New System.Windows.Forms.Button
        Me.HScrollBar5 = New System.Windows.Forms.HScrollBar
        Me.Button27 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.Button28 = New System.Windows.Forms.Button
        Me.HScrollBar6 = New System.Windows.Forms.HScrollBar
        Me.Label28 = New System.Windows.Forms.Label
        Me.Button29 = New System.Windows.Forms.Button
        Me.HScrollBar7 = New System.Windows.Forms.HScrollBar
        Me.Label36 = New System.Windows.Forms.Label
        Me.HScrollBar8 = New System.Windows.Forms.HScrollBar
        Me.Label37 = New System.Windows.Forms.Label
        Me.HScrollBar9 = New System.Windows.Forms.HScrollBar
        Me.Label49 = New System.Windows.Forms.Label
        Me.HScrollBar10 = New System.Windows.Forms.HScrollBar
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.BtnAV_BluGainM = New System.Windows.Forms.Button
        Me.BtnAV_BluGainP = New System.Windows.Forms.Button
        Me.BtnAV_GrnGainM = New System.Windows.Forms.Button
        Me.BtnAV_GrnGainP = New System.Windows.Forms.Button
        Me.BtnAV_RedGainM = New System.Windows.Forms.Button
        Me.BtnAV_RedGainP = New System.Windows.Forms.Button
        Me.BtnAV_BluOffsetM = New System.Windows.Forms.Button
        Me.BtnAV_BluOffsetP = New System.Windows.Forms.Button
        Me.BtnAV_GrnOffsetM = New System.Windows.Forms.Button
        Me.BtnAV_GrnOffsetP = New System.Windows.Forms.Button
        Me.BtnAV_RedOffsetM = New System.Windows.Forms.Button
        Me.BtnAV_RedOffsetP = New System.Windows.Forms.Button
        Me.HSAV_BluGain = New System.Windows.Forms.HScrollBar
        Me.Label17 = New System.Windows.Forms.Label
        Me.HSAV_GrnGain = New System.Windows.Forms.HScrollBar
        Me.Label22 = New System.Windows.Forms.Label
        Me.BtnAV_HueP = New System.Windows.Forms.Button
        Me.HSAV_RedGain = New System.Windows.Forms.HScrollBar
        Me.BtnAV_SaturationP = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.BtnAV_SaturationM = New System.Windows.Forms.Button
        Me.HSAV_BluOffset = New System.Windows.Forms.HScrollBar
        Me.Label24 = New System.Windows.Forms.Label
        Me.BtnAV_HueM = New System.Windows.Forms.Button
        Me.HSAV_GrnOffset = New System.Windows.Forms.HScrollBar
        Me.Label25 = New System.Windows.Forms.Label
        Me.HSAV_RedOffset = New System.Windows.Forms.HScrollBar
        Me.Label29 = New System.Windows.Forms.Label
        Me.HSAV_Saturation = New System.Windows.Forms.HScrollBar
        Me.Label30 = New System.Windows.Forms.Label
        Me.HSAV_Hue = New System.Windows.Forms.HScrollBar
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.HSAV_Contrast = New System.Windows.Forms.HScrollBar
        Me.Label45 = New System.Windows.Forms.Label
        Me.HSAV_Brightness = New System.Windows.Forms.HScrollBar
        Me.Label46 = New System.Windows.Forms.Label
        Me.BtnAV_VSizeM = New System.Windows.Forms.Button
        Me.BtnAV_VSizeP = New System.Windows.Forms.Button
        Me.BtnAV_HSizeM = New System.Windows.Forms.Button
        Me.BtnAV_HSizeP = New System.Windows.Forms.Button
        Me.BtnAV_VPosM = New System.Windows.Forms.Button
        Me.BtnAV_VPosP = New System.Windows.Forms.Button
        Me.BtnAV_HPosM = New System.Windows.Forms.Button
        Me.BtnAV_HPosP = New System.Windows.Forms.Button
        Me.HScrollBar16 = New System.Windows.Forms.HScrollBar
        Me.Label16 = New System.Windows.Forms.Label
        Me.HSAV_HSize = New System.Windows.Forms.HScrollBar
        Me.Label10 = New System.Windows.Forms.Label
        Me.HSAV_VPos = New System.Windows.Forms.HScrollBar
        Me.Label12 = New System.Windows.Forms.Label
        Me.HSAV_HPos = New System.Windows.Forms.HScrollBar
        Me.Label15 = New System.Windows.Forms.Label
        Me.BtnAV_SharpnessM = New System.Windows.Forms.Button
        Me.BtnAV_SharpnessP = New System.Windows.Forms.Button
        Me.HSAV_Sharpness = New System.Windows.Forms.HScrollBar
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabPageVGA = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.BtnPCBluGainM = New System.Windows.Forms.Button
        Me.BtnPCBluGainP = New System.Windows.Forms.Button
        Me.BtnPCGrnGainM = New System.Windows.Forms.Button
        Me.BtnPCGrnGainP = New System.Windows.Forms.Button
        Me.BtnPCRedGainM = New System.Windows.Forms.Button
        Me.BtnPCRedGainP = New System.Windows.Forms.Button
        Me.BtnPCBluOffsetM = New System.Windows.Forms.Button
        Me.BtnPCBluOffsetP = New System.Windows.Forms.Button
        Me.BtnPCGrnOffsetM = New System.Windows.Forms.Button
        Me.BtnPCGrnOffsetP = New System.Windows.Forms.Button
        Me.BtnPCRedOffsetM = New System.Windows.Forms.Button
        Me.BtnPCRedOffsetP = New System.Windows.Forms.Button
        Me.HSPC_BluGain = New System.Windows.Forms.HScrollBar
        Me.Label47 = New System.Windows.Forms.Label
        Me.HSPC_GrnGain = New System.Windows.Forms.HScrollBar
        Me.Label48 = New System.Windows.Forms.Label
        Me.HSPC_RedGain = New System.Windows.Forms.HScrollBar
        Me.Label50 = New System.Windows.Forms.Label
        Me.HSPC_BluOffset = New System.Windows.Forms.HScrollBar
        Me.Label52 = New System.Windows.Forms.Label
        Me.HSPC_GrnOffset = New System.Windows.Forms.HScrollBar
        Me.Label53 = New System.Windows.Forms.Label
        Me.HSPC_RedOffset = New System.Windows.Forms.HScrollBar
        Me.Label54 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.HSPC_Contrast = New System.Windows.Forms.HScrollBar
        Me.Label39 = New System.Windows.Forms.Label
        Me.HSPC_Brightness = New System.Windows.Forms.HScrollBar
        Me.Label40 = New System.Windows.Forms.Label
        Me.BtnPCVerPosM = New System.Windows.Forms.Button
        Me.BtnPCVerPosP = New System.Windows.Forms.Button
        Me.BtnPCHorPosM = New System.Windows.Forms.Button
        Me.BtnPCHorPosP = New System.Windows.Forms.Button
        Me.HSPC_VerPos = New System.Windows.Forms.HScrollBar
        Me.Label32 = New System.Windows.Forms.Label
        Me.HSPC_HorPos = New System.Windows.Forms.HScrollBar
        Me.Label33 = New System.Windows.Forms.Label
        Me.TabPageHDMI = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.Label21 = New System.Windows.Forms.Label
        Me.HScrollBar2 = New System.Windows.Forms.HScrollBar
        Me.Label26 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.BtnDVIBluGainM = New System.Windows.Forms.Button
        Me.BtnDVIBluGainP = New System.Windows.Forms.Button
        Me.BtnDVIGrnGainM = New System.Windows.Forms.Button
        Me.BtnDVIGrnGainP = New System.Windows.Forms.Button
        Me.BtnDVIRedGainM = New System.Windows.Forms.Button
        Me.BtnDVIRedGainP = New System.Windows.Forms.Button
        Me.BtnDVIBluOffsetM = New System.Windows.Forms.Button
        Me.BtnDVIBluOffsetP = New System.Windows.Forms.Button
        Me.BtnDVIGrnOffsetM = New System.Windows.Forms.Button
        Me.BtnDVIGrnOffsetP = New System.Windows.Forms.Button
        Me.BtnDVIRedOffsetM = New System.Windows.Forms.Button
        Me.BtnDVIRedOffsetP = New System.Windows.Forms.Button
        Me.HSDVI_BluGain = New System.Windows.Forms.HScrollBar
        Me.Label34 = New System.Windows.Forms.Label
        Me.HSDVI_GrnGain = New System.Windows.Forms.HScrollBar
        Me.Label38 = New System.Windows.Forms.Label
        Me.HSDVI_RedGain = New System.Windows.Forms.HScrollBar
        Me.Label41 = New System.Windows.Forms.Label
        Me.HSDVI_BluOffset = New System.Windows.Forms.HScrollBar
        Me.Label42 = New System.Windows.Forms.Label
        Me.HSDVI_GrnOffset = New System.Windows.Forms.HScrollBar
        Me.Label43 = New System.Windows.Forms.Label
        Me.HSDVI_RedOffset = New System.Windows.Forms.HScrollBar
        Me.Label44 = New System.Windows.Forms.Label
        Me.TabSpecialTab = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Button34 = New System.Windows.Forms.Button
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button37 = New System.Windows.Forms.Button
        Me.Label59 = New System.Windows.Forms.Label
        Me.Num720VSize = New System.Windows.Forms.NumericUpDown
        Me.Label60 = New System.Windows.Forms.Label
        Me.Num720VPos = New System.Windows.Forms.NumericUpDown
        Me.Label61 = New System.Windows.Forms.Label
        Me.Num720HSize = New System.Windows.Forms.NumericUpDown
        Me.Label62 = New System.Windows.Forms.Label
        Me.Num720HPos = New System.Windows.Forms.NumericUpDown
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button31 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.Num480VSize = New System.Windows.Forms.NumericUpDown
        Me.Label56 = New System.Windows.Forms.Label
        Me.Num480VPos = New System.Windows.Forms.NumericUpDown
        Me.Label58 = New System.Windows.Forms.Label
        Me.Num480HSize = New System.Windows.Forms.NumericUpDown
        Me.Label57 = New System.Windows.Forms.Label
        Me.Num480HPos = New System.Windows.Forms.NumericUpDown
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.NumVerSizeH = New System.Windows.Forms.NumericUpDown
        Me.NumHorSizeH = New System.Windows.Forms.NumericUpDown
        Me.BtnVerOffset = New System.Windows.Forms.Button
        Me.BtnHorOffset = New System.Windows.Forms.Button
        Me.BtnVerSize = New System.Windows.Forms.Button
        Me.BtnHorSize = New System.Windows.Forms.Button
        Me.NumVerSize = New System.Windows.Forms.NumericUpDown
        Me.Label65 = New System.Windows.Forms.Label
        Me.NumHorSize = New System.Windows.Forms.NumericUpDown
        Me.Label66 = New System.Windows.Forms.Label
        Me.NumVerOffset = New System.Windows.Forms.NumericUpDown
        Me.NumHorOffset = New System.Windows.Forms.NumericUpDown
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.NumStart = New System.Windows.Forms.NumericUpDown
        Me.NumEnd = New System.Windows.Forms.NumericUpDown
        Me.RadSelf = New System.Windows.Forms.RadioButton
        Me.RadAll = New System.Windows.Forms.RadioButton
        Me.RadSelect = New System.Windows.Forms.RadioButton
        Me.TabAdjustment.SuspendLayout()
        Me.TabPageGeneral.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPageAV.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPageVGA.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPageHDMI.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabSpecialTab.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.Num720VSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num720VPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num720HSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num720HPos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.Num480VSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num480VPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num480HSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num480HPos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.NumVerSizeH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHorSizeH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVerSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHorSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVerOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHorOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabAdjustment
        '
        Me.TabAdjustment.Controls.Add(Me.TabPageGeneral)
        Me.TabAdjustment.Controls.Add(Me.TabPageAV)
        Me.TabAdjustment.Controls.Add(Me.TabPageVGA)
        Me.TabAdjustment.Controls.Add(Me.TabPageHDMI)
        Me.TabAdjustment.Controls.Add(Me.TabSpecialTab)
        Me.TabAdjustment.Controls.Add(Me.TabPage1)
        Me.TabAdjustment.Location = New System.Drawing.Point(131, 12)
        Me.TabAdjustment.Name = "TabAdjustment"
        Me.TabAdjustment.SelectedIndex = 0
        Me.TabAdjustment.Size = New System.Drawing.Size(525, 419)
        Me.TabAdjustment.TabIndex = 84
        '
        'TabPageGeneral
        '
        Me.TabPageGeneral.Controls.Add(Me.GroupBox2)
        Me.TabPageGeneral.Controls.Add(Me.GroupBox1)
        Me.TabPageGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabPageGeneral.Name = "TabPageGeneral"
        Me.TabPageGeneral.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPageGeneral.Size = New System.Drawing.Size(517, 393)
        Me.TabPageGeneral.TabIndex = 0
        Me.TabPageGeneral.Text = "通用"
        Me.TabPageGeneral.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.HSADC_BluGain)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.HSADC_GrnGain)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.HSADC_RedGain)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.HSADC_BluOffset)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.HSADC_GrnOffset)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.HSADC_RedOffset)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.BtnADCRedGainM)
        Me.GroupBox2.Controls.Add(Me.BtnADCRedGainP)
        Me.GroupBox2.Controls.Add(Me.BtnADCBluGainM)
        Me.GroupBox2.Controls.Add(Me.BtnADCBluOffsetM)
        Me.GroupBox2.Controls.Add(Me.BtnADCBluGainP)
        Me.GroupBox2.Controls.Add(Me.BtnADCBluOffsetP)
        Me.GroupBox2.Controls.Add(Me.BtnADCGrnGainM)
        Me.GroupBox2.Controls.Add(Me.BtnADCGrnOffsetM)
        Me.GroupBox2.Controls.Add(Me.BtnADCGrnGainP)
        Me.GroupBox2.Controls.Add(Me.BtnADCGrnOffsetP)
        Me.GroupBox2.Controls.Add(Me.BtnADCRedOffsetM)
        Me.GroupBox2.Controls.Add(Me.BtnADCRedOffsetP)
        Me.GroupBox2.Location = New System.Drawing.Point(261, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(246, 322)
        Me.GroupBox2.TabIndex = 170
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "VGA ADC色彩（只对VGA输入有效）"
        '
        'HSADC_BluGain
        '
        Me.HSADC_BluGain.Location = New System.Drawing.Point(16, 251)
        Me.HSADC_BluGain.Maximum = 264
        Me.HSADC_BluGain.Name = "HSADC_BluGain"
        Me.HSADC_BluGain.Size = New System.Drawing.Size(159, 16)
        Me.HSADC_BluGain.TabIndex = 176
        Me.HSADC_BluGain.Tag = "&HB8"
        Me.HSADC_BluGain.Value = 128
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 234)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 12)
        Me.Label7.TabIndex = 175
        Me.Label7.Text = "蓝色ADC前景："
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(106, 273)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 26)
        Me.Button1.TabIndex = 136
        Me.Button1.Tag = "&H2B,1"
        Me.Button1.Text = "VGA颜色自动调整"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'HSADC_GrnGain
        '
        Me.HSADC_GrnGain.Location = New System.Drawing.Point(18, 210)
        Me.HSADC_GrnGain.Maximum = 264
        Me.HSADC_GrnGain.Name = "HSADC_GrnGain"
        Me.HSADC_GrnGain.Size = New System.Drawing.Size(159, 16)
        Me.HSADC_GrnGain.TabIndex = 174
        Me.HSADC_GrnGain.Tag = "&HB5"
        Me.HSADC_GrnGain.Value = 103
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 193)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 12)
        Me.Label8.TabIndex = 173
        Me.Label8.Text = "绿色ADC前景："
        '
        'HSADC_RedGain
        '
        Me.HSADC_RedGain.Location = New System.Drawing.Point(18, 165)
        Me.HSADC_RedGain.Maximum = 264
        Me.HSADC_RedGain.Name = "HSADC_RedGain"
        Me.HSADC_RedGain.Size = New System.Drawing.Size(159, 16)
        Me.HSADC_RedGain.TabIndex = 172
        Me.HSADC_RedGain.Tag = "&HB2"
        Me.HSADC_RedGain.Value = 103
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 12)
        Me.Label9.TabIndex = 171
        Me.Label9.Text = "红色ADC前景："
        '
        'HSADC_BluOffset
        '
        Me.HSADC_BluOffset.Location = New System.Drawing.Point(16, 120)
        Me.HSADC_BluOffset.Maximum = 264
        Me.HSADC_BluOffset.Name = "HSADC_BluOffset"
        Me.HSADC_BluOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSADC_BluOffset.TabIndex = 170
        Me.HSADC_BluOffset.Tag = "&HC1"
        Me.HSADC_BluOffset.Value = 128
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 12)
        Me.Label4.TabIndex = 169
        Me.Label4.Text = "蓝色ADC背景："
        '
        'HSADC_GrnOffset
        '
        Me.HSADC_GrnOffset.Location = New System.Drawing.Point(18, 79)
        Me.HSADC_GrnOffset.Maximum = 264
        Me.HSADC_GrnOffset.Name = "HSADC_GrnOffset"
        Me.HSADC_GrnOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSADC_GrnOffset.TabIndex = 168
        Me.HSADC_GrnOffset.Tag = "&HBE"
        Me.HSADC_GrnOffset.Value = 128
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 12)
        Me.Label5.TabIndex = 167
        Me.Label5.Text = "绿色ADC背景："
        '
        'HSADC_RedOffset
        '
        Me.HSADC_RedOffset.Location = New System.Drawing.Point(18, 34)
        Me.HSADC_RedOffset.Maximum = 264
        Me.HSADC_RedOffset.Name = "HSADC_RedOffset"
        Me.HSADC_RedOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSADC_RedOffset.TabIndex = 166
        Me.HSADC_RedOffset.Tag = "&HBB"
        Me.HSADC_RedOffset.Value = 128
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 12)
        Me.Label6.TabIndex = 165
        Me.Label6.Text = "红色ADC背景："
        '
        'BtnADCRedGainM
        '
        Me.BtnADCRedGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCRedGainM.Image = CType(resources.GetObject("BtnADCRedGainM.Image"), System.Drawing.Image)
        Me.BtnADCRedGainM.Location = New System.Drawing.Point(216, 161)
        Me.BtnADCRedGainM.Name = "BtnADCRedGainM"
        Me.BtnADCRedGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCRedGainM.TabIndex = 160
        Me.BtnADCRedGainM.Tag = "&HB4,0"
        Me.BtnADCRedGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCRedGainM.UseVisualStyleBackColor = True
        '
        'BtnADCRedGainP
        '
        Me.BtnADCRedGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCRedGainP.Image = CType(resources.GetObject("BtnADCRedGainP.Image"), System.Drawing.Image)
        Me.BtnADCRedGainP.Location = New System.Drawing.Point(182, 161)
        Me.BtnADCRedGainP.Name = "BtnADCRedGainP"
        Me.BtnADCRedGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCRedGainP.TabIndex = 153
        Me.BtnADCRedGainP.Tag = "&HB4,1"
        Me.BtnADCRedGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCRedGainP.UseVisualStyleBackColor = True
        '
        'BtnADCBluGainM
        '
        Me.BtnADCBluGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCBluGainM.Image = CType(resources.GetObject("BtnADCBluGainM.Image"), System.Drawing.Image)
        Me.BtnADCBluGainM.Location = New System.Drawing.Point(214, 247)
        Me.BtnADCBluGainM.Name = "BtnADCBluGainM"
        Me.BtnADCBluGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCBluGainM.TabIndex = 158
        Me.BtnADCBluGainM.Tag = "&HBA,0"
        Me.BtnADCBluGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCBluGainM.UseVisualStyleBackColor = True
        '
        'BtnADCBluOffsetM
        '
        Me.BtnADCBluOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCBluOffsetM.Image = CType(resources.GetObject("BtnADCBluOffsetM.Image"), System.Drawing.Image)
        Me.BtnADCBluOffsetM.Location = New System.Drawing.Point(215, 116)
        Me.BtnADCBluOffsetM.Name = "BtnADCBluOffsetM"
        Me.BtnADCBluOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCBluOffsetM.TabIndex = 162
        Me.BtnADCBluOffsetM.Tag = "&HC3,0"
        Me.BtnADCBluOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCBluOffsetM.UseVisualStyleBackColor = True
        '
        'BtnADCBluGainP
        '
        Me.BtnADCBluGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCBluGainP.Image = CType(resources.GetObject("BtnADCBluGainP.Image"), System.Drawing.Image)
        Me.BtnADCBluGainP.Location = New System.Drawing.Point(183, 247)
        Me.BtnADCBluGainP.Name = "BtnADCBluGainP"
        Me.BtnADCBluGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCBluGainP.TabIndex = 155
        Me.BtnADCBluGainP.Tag = "&HBA,1"
        Me.BtnADCBluGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCBluGainP.UseVisualStyleBackColor = True
        '
        'BtnADCBluOffsetP
        '
        Me.BtnADCBluOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCBluOffsetP.Image = CType(resources.GetObject("BtnADCBluOffsetP.Image"), System.Drawing.Image)
        Me.BtnADCBluOffsetP.Location = New System.Drawing.Point(183, 116)
        Me.BtnADCBluOffsetP.Name = "BtnADCBluOffsetP"
        Me.BtnADCBluOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCBluOffsetP.TabIndex = 154
        Me.BtnADCBluOffsetP.Tag = "&HC3,1"
        Me.BtnADCBluOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCBluOffsetP.UseVisualStyleBackColor = True
        '
        'BtnADCGrnGainM
        '
        Me.BtnADCGrnGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCGrnGainM.Image = CType(resources.GetObject("BtnADCGrnGainM.Image"), System.Drawing.Image)
        Me.BtnADCGrnGainM.Location = New System.Drawing.Point(216, 204)
        Me.BtnADCGrnGainM.Name = "BtnADCGrnGainM"
        Me.BtnADCGrnGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCGrnGainM.TabIndex = 159
        Me.BtnADCGrnGainM.Tag = "&HB7,0"
        Me.BtnADCGrnGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCGrnGainM.UseVisualStyleBackColor = True
        '
        'BtnADCGrnOffsetM
        '
        Me.BtnADCGrnOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCGrnOffsetM.Image = CType(resources.GetObject("BtnADCGrnOffsetM.Image"), System.Drawing.Image)
        Me.BtnADCGrnOffsetM.Location = New System.Drawing.Point(215, 75)
        Me.BtnADCGrnOffsetM.Name = "BtnADCGrnOffsetM"
        Me.BtnADCGrnOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCGrnOffsetM.TabIndex = 161
        Me.BtnADCGrnOffsetM.Tag = "&HC0,0"
        Me.BtnADCGrnOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCGrnOffsetM.UseVisualStyleBackColor = True
        '
        'BtnADCGrnGainP
        '
        Me.BtnADCGrnGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCGrnGainP.Image = CType(resources.GetObject("BtnADCGrnGainP.Image"), System.Drawing.Image)
        Me.BtnADCGrnGainP.Location = New System.Drawing.Point(183, 204)
        Me.BtnADCGrnGainP.Name = "BtnADCGrnGainP"
        Me.BtnADCGrnGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCGrnGainP.TabIndex = 156
        Me.BtnADCGrnGainP.Tag = "&HB7,1"
        Me.BtnADCGrnGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCGrnGainP.UseVisualStyleBackColor = True
        '
        'BtnADCGrnOffsetP
        '
        Me.BtnADCGrnOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCGrnOffsetP.Image = CType(resources.GetObject("BtnADCGrnOffsetP.Image"), System.Drawing.Image)
        Me.BtnADCGrnOffsetP.Location = New System.Drawing.Point(183, 75)
        Me.BtnADCGrnOffsetP.Name = "BtnADCGrnOffsetP"
        Me.BtnADCGrnOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCGrnOffsetP.TabIndex = 157
        Me.BtnADCGrnOffsetP.Tag = "&HC0,1"
        Me.BtnADCGrnOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCGrnOffsetP.UseVisualStyleBackColor = True
        '
        'BtnADCRedOffsetM
        '
        Me.BtnADCRedOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCRedOffsetM.Image = CType(resources.GetObject("BtnADCRedOffsetM.Image"), System.Drawing.Image)
        Me.BtnADCRedOffsetM.Location = New System.Drawing.Point(214, 30)
        Me.BtnADCRedOffsetM.Name = "BtnADCRedOffsetM"
        Me.BtnADCRedOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCRedOffsetM.TabIndex = 164
        Me.BtnADCRedOffsetM.Tag = "&HBD,0"
        Me.BtnADCRedOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCRedOffsetM.UseVisualStyleBackColor = True
        '
        'BtnADCRedOffsetP
        '
        Me.BtnADCRedOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnADCRedOffsetP.Image = CType(resources.GetObject("BtnADCRedOffsetP.Image"), System.Drawing.Image)
        Me.BtnADCRedOffsetP.Location = New System.Drawing.Point(182, 30)
        Me.BtnADCRedOffsetP.Name = "BtnADCRedOffsetP"
        Me.BtnADCRedOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnADCRedOffsetP.TabIndex = 163
        Me.BtnADCRedOffsetP.Tag = "&HBD,1"
        Me.BtnADCRedOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnADCRedOffsetP.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.HSVerBorder)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ComColorTemp)
        Me.GroupBox1.Controls.Add(Me.HSHorBorder)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComMode)
        Me.GroupBox1.Controls.Add(Me.HSBacklight)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.BtnBackLightP)
        Me.GroupBox1.Controls.Add(Me.BtnBackLightM)
        Me.GroupBox1.Controls.Add(Me.BtnVBorderM)
        Me.GroupBox1.Controls.Add(Me.BtnHBorderP)
        Me.GroupBox1.Controls.Add(Me.BtnHBorderM)
        Me.GroupBox1.Controls.Add(Me.BtnVBorderP)
        Me.GroupBox1.Controls.Add(Me.BtnChangeColorTemp)
        Me.GroupBox1.Controls.Add(Me.BtnChangeMode)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(249, 322)
        Me.GroupBox1.TabIndex = 169
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "基本"
        '
        'HSVerBorder
        '
        Me.HSVerBorder.Location = New System.Drawing.Point(18, 120)
        Me.HSVerBorder.Maximum = 109
        Me.HSVerBorder.Name = "HSVerBorder"
        Me.HSVerBorder.Size = New System.Drawing.Size(159, 16)
        Me.HSVerBorder.TabIndex = 146
        Me.HSVerBorder.Tag = "&H25"
        Me.HSVerBorder.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(15, 186)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 12)
        Me.Label35.TabIndex = 168
        Me.Label35.Text = "色温："
        Me.Label35.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 145
        Me.Label3.Text = "垂直边框："
        Me.Label3.Visible = False
        '
        'ComColorTemp
        '
        Me.ComColorTemp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComColorTemp.FormattingEnabled = True
        Me.ComColorTemp.Items.AddRange(New Object() {"标准", "暖色", "冷色", "自定义"})
        Me.ComColorTemp.Location = New System.Drawing.Point(56, 183)
        Me.ComColorTemp.Name = "ComColorTemp"
        Me.ComColorTemp.Size = New System.Drawing.Size(121, 20)
        Me.ComColorTemp.TabIndex = 167
        Me.ComColorTemp.Visible = False
        '
        'HSHorBorder
        '
        Me.HSHorBorder.Location = New System.Drawing.Point(20, 79)
        Me.HSHorBorder.Maximum = 109
        Me.HSHorBorder.Name = "HSHorBorder"
        Me.HSHorBorder.Size = New System.Drawing.Size(159, 16)
        Me.HSHorBorder.TabIndex = 144
        Me.HSHorBorder.Tag = "&H2C"
        Me.HSHorBorder.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "模式："
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 143
        Me.Label2.Text = "水平边框："
        Me.Label2.Visible = False
        '
        'ComMode
        '
        Me.ComMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComMode.FormattingEnabled = True
        Me.ComMode.Items.AddRange(New Object() {"标准", "动态", "柔和", "自定义"})
        Me.ComMode.Location = New System.Drawing.Point(56, 147)
        Me.ComMode.Name = "ComMode"
        Me.ComMode.Size = New System.Drawing.Size(121, 20)
        Me.ComMode.TabIndex = 165
        Me.ComMode.Visible = False
        '
        'HSBacklight
        '
        Me.HSBacklight.Location = New System.Drawing.Point(20, 34)
        Me.HSBacklight.Maximum = 263
        Me.HSBacklight.Minimum = 1
        Me.HSBacklight.Name = "HSBacklight"
        Me.HSBacklight.Size = New System.Drawing.Size(159, 16)
        Me.HSBacklight.TabIndex = 6
        Me.HSBacklight.Tag = "&H30"
        Me.HSBacklight.Value = 220
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "背光："
        '
        'BtnBackLightP
        '
        Me.BtnBackLightP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnBackLightP.Image = CType(resources.GetObject("BtnBackLightP.Image"), System.Drawing.Image)
        Me.BtnBackLightP.Location = New System.Drawing.Point(187, 30)
        Me.BtnBackLightP.Name = "BtnBackLightP"
        Me.BtnBackLightP.Size = New System.Drawing.Size(27, 20)
        Me.BtnBackLightP.TabIndex = 139
        Me.BtnBackLightP.Tag = "&H32,1"
        Me.BtnBackLightP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnBackLightP.UseVisualStyleBackColor = True
        '
        'BtnBackLightM
        '
        Me.BtnBackLightM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnBackLightM.Image = CType(resources.GetObject("BtnBackLightM.Image"), System.Drawing.Image)
        Me.BtnBackLightM.Location = New System.Drawing.Point(215, 30)
        Me.BtnBackLightM.Name = "BtnBackLightM"
        Me.BtnBackLightM.Size = New System.Drawing.Size(27, 20)
        Me.BtnBackLightM.TabIndex = 142
        Me.BtnBackLightM.Tag = "&H32,0"
        Me.BtnBackLightM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnBackLightM.UseVisualStyleBackColor = True
        '
        'BtnVBorderM
        '
        Me.BtnVBorderM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnVBorderM.Image = CType(resources.GetObject("BtnVBorderM.Image"), System.Drawing.Image)
        Me.BtnVBorderM.Location = New System.Drawing.Point(215, 116)
        Me.BtnVBorderM.Name = "BtnVBorderM"
        Me.BtnVBorderM.Size = New System.Drawing.Size(27, 20)
        Me.BtnVBorderM.TabIndex = 144
        Me.BtnVBorderM.Tag = "&H25,0"
        Me.BtnVBorderM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnVBorderM.UseVisualStyleBackColor = True
        Me.BtnVBorderM.Visible = False
        '
        'BtnHBorderP
        '
        Me.BtnHBorderP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnHBorderP.Image = CType(resources.GetObject("BtnHBorderP.Image"), System.Drawing.Image)
        Me.BtnHBorderP.Location = New System.Drawing.Point(183, 75)
        Me.BtnHBorderP.Name = "BtnHBorderP"
        Me.BtnHBorderP.Size = New System.Drawing.Size(27, 20)
        Me.BtnHBorderP.TabIndex = 140
        Me.BtnHBorderP.Tag = "&H24,1"
        Me.BtnHBorderP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnHBorderP.UseVisualStyleBackColor = True
        Me.BtnHBorderP.Visible = False
        '
        'BtnHBorderM
        '
        Me.BtnHBorderM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnHBorderM.Image = CType(resources.GetObject("BtnHBorderM.Image"), System.Drawing.Image)
        Me.BtnHBorderM.Location = New System.Drawing.Point(215, 75)
        Me.BtnHBorderM.Name = "BtnHBorderM"
        Me.BtnHBorderM.Size = New System.Drawing.Size(27, 20)
        Me.BtnHBorderM.TabIndex = 141
        Me.BtnHBorderM.Tag = "&H24,0"
        Me.BtnHBorderM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnHBorderM.UseVisualStyleBackColor = True
        Me.BtnHBorderM.Visible = False
        '
        'BtnVBorderP
        '
        Me.BtnVBorderP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnVBorderP.Image = CType(resources.GetObject("BtnVBorderP.Image"), System.Drawing.Image)
        Me.BtnVBorderP.Location = New System.Drawing.Point(183, 116)
        Me.BtnVBorderP.Name = "BtnVBorderP"
        Me.BtnVBorderP.Size = New System.Drawing.Size(27, 20)
        Me.BtnVBorderP.TabIndex = 143
        Me.BtnVBorderP.Tag = "&H25,1"
        Me.BtnVBorderP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnVBorderP.UseVisualStyleBackColor = True
        Me.BtnVBorderP.Visible = False
        '
        'BtnChangeColorTemp
        '
        Me.BtnChangeColorTemp.Image = CType(resources.GetObject("BtnChangeColorTemp.Image"), System.Drawing.Image)
        Me.BtnChangeColorTemp.Location = New System.Drawing.Point(183, 176)
        Me.BtnChangeColorTemp.Name = "BtnChangeColorTemp"
        Me.BtnChangeColorTemp.Size = New System.Drawing.Size(59, 28)
        Me.BtnChangeColorTemp.TabIndex = 146
        Me.BtnChangeColorTemp.Tag = "&HB1"
        Me.BtnChangeColorTemp.Text = "切换"
        Me.BtnChangeColorTemp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnChangeColorTemp.UseVisualStyleBackColor = True
        Me.BtnChangeColorTemp.Visible = False
        '
        'BtnChangeMode
        '
        Me.BtnChangeMode.Image = CType(resources.GetObject("BtnChangeMode.Image"), System.Drawing.Image)
        Me.BtnChangeMode.Location = New System.Drawing.Point(183, 142)
        Me.BtnChangeMode.Name = "BtnChangeMode"
        Me.BtnChangeMode.Size = New System.Drawing.Size(59, 28)
        Me.BtnChangeMode.TabIndex = 145
        Me.BtnChangeMode.Tag = "&HB0"
        Me.BtnChangeMode.Text = "切换"
        Me.BtnChangeMode.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnChangeMode.UseVisualStyleBackColor = True
        Me.BtnChangeMode.Visible = False
        '
        'TabPageAV
        '
        Me.TabPageAV.Controls.Add(Me.GroupBox9)
        Me.TabPageAV.Controls.Add(Me.GroupBox4)
        Me.TabPageAV.Controls.Add(Me.GroupBox3)
        Me.TabPageAV.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAV.Name = "TabPageAV"
        Me.TabPageAV.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPageAV.Size = New System.Drawing.Size(517, 393)
        Me.TabPageAV.TabIndex = 1
        Me.TabPageAV.Text = "AV"
        Me.TabPageAV.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Button2)
        Me.GroupBox9.Controls.Add(Me.Button3)
        Me.GroupBox9.Controls.Add(Me.Button16)
        Me.GroupBox9.Controls.Add(Me.Button17)
        Me.GroupBox9.Controls.Add(Me.Button18)
        Me.GroupBox9.Controls.Add(Me.Button19)
        Me.GroupBox9.Controls.Add(Me.Button20)
        Me.GroupBox9.Controls.Add(Me.Button21)
        Me.GroupBox9.Controls.Add(Me.Button22)
        Me.GroupBox9.Controls.Add(Me.Button23)
        Me.GroupBox9.Controls.Add(Me.Button24)
        Me.GroupBox9.Controls.Add(Me.Button25)
        Me.GroupBox9.Controls.Add(Me.HScrollBar3)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.HScrollBar4)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.Button26)
        Me.GroupBox9.Controls.Add(Me.HScrollBar5)
        Me.GroupBox9.Controls.Add(Me.Button27)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Controls.Add(Me.Button28)
        Me.GroupBox9.Controls.Add(Me.HScrollBar6)
        Me.GroupBox9.Controls.Add(Me.Label28)
        Me.GroupBox9.Controls.Add(Me.Button29)
        Me.GroupBox9.Controls.Add(Me.HScrollBar7)
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.HScrollBar8)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.HScrollBar9)
        Me.GroupBox9.Controls.Add(Me.Label49)
        Me.GroupBox9.Controls.Add(Me.HScrollBar10)
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Location = New System.Drawing.Point(267, 15)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(250, 364)
        Me.GroupBox9.TabIndex = 171
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "颜色"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(214, 328)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 20)
        Me.Button2.TabIndex = 189
        Me.Button2.Tag = "&H7F,0"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(182, 328)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(27, 20)
        Me.Button3.TabIndex = 188
        Me.Button3.Tag = "&H7F,1"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.Location = New System.Drawing.Point(214, 286)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(27, 20)
        Me.Button16.TabIndex = 185
        Me.Button16.Tag = "&H76,0"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(182, 286)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(27, 20)
        Me.Button17.TabIndex = 184
        Me.Button17.Tag = "&H76,1"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button18.Image = CType(resources.GetObject("Button18.Image"), System.Drawing.Image)
        Me.Button18.Location = New System.Drawing.Point(214, 243)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(27, 20)
        Me.Button18.TabIndex = 186
        Me.Button18.Tag = "&H6D,0"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button19.Image = CType(resources.GetObject("Button19.Image"), System.Drawing.Image)
        Me.Button19.Location = New System.Drawing.Point(182, 243)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(27, 20)
        Me.Button19.TabIndex = 183
        Me.Button19.Tag = "&H6D,1"
        Me.Button19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button20.Image = CType(resources.GetObject("Button20.Image"), System.Drawing.Image)
        Me.Button20.Location = New System.Drawing.Point(214, 204)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(27, 20)
        Me.Button20.TabIndex = 180
        Me.Button20.Tag = "&H64,0"
        Me.Button20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button21.Image = CType(resources.GetObject("Button21.Image"), System.Drawing.Image)
        Me.Button21.Location = New System.Drawing.Point(182, 204)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(27, 20)
        Me.Button21.TabIndex = 179
        Me.Button21.Tag = "&H64,1"
        Me.Button21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button22.Image = CType(resources.GetObject("Button22.Image"), System.Drawing.Image)
        Me.Button22.Location = New System.Drawing.Point(214, 159)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(27, 20)
        Me.Button22.TabIndex = 182
        Me.Button22.Tag = "&H5B,0"
        Me.Button22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button23.Image = CType(resources.GetObject("Button23.Image"), System.Drawing.Image)
        Me.Button23.Location = New System.Drawing.Point(182, 159)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(27, 20)
        Me.Button23.TabIndex = 178
        Me.Button23.Tag = "&H5B,1"
        Me.Button23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button24.Image = CType(resources.GetObject("Button24.Image"), System.Drawing.Image)
        Me.Button24.Location = New System.Drawing.Point(214, 120)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(27, 20)
        Me.Button24.TabIndex = 181
        Me.Button24.Tag = "&H52,0"
        Me.Button24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button25.Image = CType(resources.GetObject("Button25.Image"), System.Drawing.Image)
        Me.Button25.Location = New System.Drawing.Point(182, 120)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(27, 20)
        Me.Button25.TabIndex = 177
        Me.Button25.Tag = "&H52,1"
        Me.Button25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button25.UseVisualStyleBackColor = True
        '
        'HScrollBar3
        '
        Me.HScrollBar3.Location = New System.Drawing.Point(20, 332)
        Me.HScrollBar3.Maximum = 264
        Me.HScrollBar3.Name = "HScrollBar3"
        Me.HScrollBar3.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar3.TabIndex = 171
        Me.HScrollBar3.Tag = "&H7D"
        Me.HScrollBar3.Value = 128
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 315)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 170
        Me.Label13.Text = "蓝色前景："
        '
        'HScrollBar4
        '
        Me.HScrollBar4.Location = New System.Drawing.Point(20, 286)
        Me.HScrollBar4.Maximum = 264
        Me.HScrollBar4.Name = "HScrollBar4"
        Me.HScrollBar4.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar4.TabIndex = 169
        Me.HScrollBar4.Tag = "&H74"
        Me.HScrollBar4.Value = 128
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 269)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 168
        Me.Label14.Text = "绿色前景："
        '
        'Button26
        '
        Me.Button26.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button26.Image = CType(resources.GetObject("Button26.Image"), System.Drawing.Image)
        Me.Button26.Location = New System.Drawing.Point(182, 30)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(27, 20)
        Me.Button26.TabIndex = 160
        Me.Button26.Tag = "&H91,1"
        Me.Button26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button26.UseVisualStyleBackColor = True
        '
        'HScrollBar5
        '
        Me.HScrollBar5.Location = New System.Drawing.Point(18, 245)
        Me.HScrollBar5.Maximum = 264
        Me.HScrollBar5.Name = "HScrollBar5"
        Me.HScrollBar5.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar5.TabIndex = 167
        Me.HScrollBar5.Tag = "&H6B"
        Me.HScrollBar5.Value = 128
        '
        'Button27
        '
        Me.Button27.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button27.Image = CType(resources.GetObject("Button27.Image"), System.Drawing.Image)
        Me.Button27.Location = New System.Drawing.Point(182, 75)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(27, 20)
        Me.Button27.TabIndex = 151
        Me.Button27.Tag = "&H94,1"
        Me.Button27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(14, 228)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 12)
        Me.Label27.TabIndex = 166
        Me.Label27.Text = "红色前景："
        '
        'Button28
        '
        Me.Button28.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button28.Image = CType(resources.GetObject("Button28.Image"), System.Drawing.Image)
        Me.Button28.Location = New System.Drawing.Point(214, 75)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(27, 20)
        Me.Button28.TabIndex = 157
        Me.Button28.Tag = "&H94,0"
        Me.Button28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button28.UseVisualStyleBackColor = True
        '
        'HScrollBar6
        '
        Me.HScrollBar6.Location = New System.Drawing.Point(20, 204)
        Me.HScrollBar6.Maximum = 29
        Me.HScrollBar6.Name = "HScrollBar6"
        Me.HScrollBar6.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar6.TabIndex = 165
        Me.HScrollBar6.Tag = "&H62"
        Me.HScrollBar6.Value = 10
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(16, 187)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 12)
        Me.Label28.TabIndex = 164
        Me.Label28.Text = "蓝色背景："
        '
        'Button29
        '
        Me.Button29.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button29.Image = CType(resources.GetObject("Button29.Image"), System.Drawing.Image)
        Me.Button29.Location = New System.Drawing.Point(214, 30)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(27, 20)
        Me.Button29.TabIndex = 161
        Me.Button29.Tag = "&H91,0"
        Me.Button29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button29.UseVisualStyleBackColor = True
        '
        'HScrollBar7
        '
        Me.HScrollBar7.Location = New System.Drawing.Point(20, 159)
        Me.HScrollBar7.Maximum = 29
        Me.HScrollBar7.Name = "HScrollBar7"
        Me.HScrollBar7.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar7.TabIndex = 163
        Me.HScrollBar7.Tag = "&H59"
        Me.HScrollBar7.Value = 10
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(16, 142)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 12)
        Me.Label36.TabIndex = 162
        Me.Label36.Text = "绿色背景："
        '
        'HScrollBar8
        '
        Me.HScrollBar8.Location = New System.Drawing.Point(18, 120)
        Me.HScrollBar8.Maximum = 29
        Me.HScrollBar8.Name = "HScrollBar8"
        Me.HScrollBar8.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar8.TabIndex = 146
        Me.HScrollBar8.Tag = "&H50"
        Me.HScrollBar8.Value = 10
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(14, 103)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 12)
        Me.Label37.TabIndex = 145
        Me.Label37.Text = "红色背景："
        '
        'HScrollBar9
        '
        Me.HScrollBar9.Location = New System.Drawing.Point(20, 79)
        Me.HScrollBar9.Maximum = 109
        Me.HScrollBar9.Name = "HScrollBar9"
        Me.HScrollBar9.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar9.TabIndex = 144
        Me.HScrollBar9.Tag = "&H92"
        Me.HScrollBar9.Value = 50
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(16, 62)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(53, 12)
        Me.Label49.TabIndex = 143
        Me.Label49.Text = "饱和度："
        '
        'HScrollBar10
        '
        Me.HScrollBar10.Location = New System.Drawing.Point(20, 34)
        Me.HScrollBar10.Maximum = 109
        Me.HScrollBar10.Name = "HScrollBar10"
        Me.HScrollBar10.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar10.TabIndex = 6
        Me.HScrollBar10.Tag = "&H8F"
        Me.HScrollBar10.Value = 50
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(16, 17)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(41, 12)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "色调："
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnAV_BluGainM)
        Me.GroupBox4.Controls.Add(Me.BtnAV_BluGainP)
        Me.GroupBox4.Controls.Add(Me.BtnAV_GrnGainM)
        Me.GroupBox4.Controls.Add(Me.BtnAV_GrnGainP)
        Me.GroupBox4.Controls.Add(Me.BtnAV_RedGainM)
        Me.GroupBox4.Controls.Add(Me.BtnAV_RedGainP)
        Me.GroupBox4.Controls.Add(Me.BtnAV_BluOffsetM)
        Me.GroupBox4.Controls.Add(Me.BtnAV_BluOffsetP)
        Me.GroupBox4.Controls.Add(Me.BtnAV_GrnOffsetM)
        Me.GroupBox4.Controls.Add(Me.BtnAV_GrnOffsetP)
        Me.GroupBox4.Controls.Add(Me.BtnAV_RedOffsetM)
        Me.GroupBox4.Controls.Add(Me.BtnAV_RedOffsetP)
        Me.GroupBox4.Controls.Add(Me.HSAV_BluGain)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.HSAV_GrnGain)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.BtnAV_HueP)
        Me.GroupBox4.Controls.Add(Me.HSAV_RedGain)
        Me.GroupBox4.Controls.Add(Me.BtnAV_SaturationP)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.BtnAV_SaturationM)
        Me.GroupBox4.Controls.Add(Me.HSAV_BluOffset)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.BtnAV_HueM)
        Me.GroupBox4.Controls.Add(Me.HSAV_GrnOffset)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.HSAV_RedOffset)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.HSAV_Saturation)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.HSAV_Hue)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Location = New System.Drawing.Point(267, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(250, 364)
        Me.GroupBox4.TabIndex = 171
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "颜色"
        '
        'BtnAV_BluGainM
        '
        Me.BtnAV_BluGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_BluGainM.Image = CType(resources.GetObject("BtnAV_BluGainM.Image"), System.Drawing.Image)
        Me.BtnAV_BluGainM.Location = New System.Drawing.Point(214, 328)
        Me.BtnAV_BluGainM.Name = "BtnAV_BluGainM"
        Me.BtnAV_BluGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_BluGainM.TabIndex = 189
        Me.BtnAV_BluGainM.Tag = "&H7F,0"
        Me.BtnAV_BluGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_BluGainM.UseVisualStyleBackColor = True
        '
        'BtnAV_BluGainP
        '
        Me.BtnAV_BluGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_BluGainP.Image = CType(resources.GetObject("BtnAV_BluGainP.Image"), System.Drawing.Image)
        Me.BtnAV_BluGainP.Location = New System.Drawing.Point(182, 328)
        Me.BtnAV_BluGainP.Name = "BtnAV_BluGainP"
        Me.BtnAV_BluGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_BluGainP.TabIndex = 188
        Me.BtnAV_BluGainP.Tag = "&H7F,1"
        Me.BtnAV_BluGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_BluGainP.UseVisualStyleBackColor = True
        '
        'BtnAV_GrnGainM
        '
        Me.BtnAV_GrnGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_GrnGainM.Image = CType(resources.GetObject("BtnAV_GrnGainM.Image"), System.Drawing.Image)
        Me.BtnAV_GrnGainM.Location = New System.Drawing.Point(214, 286)
        Me.BtnAV_GrnGainM.Name = "BtnAV_GrnGainM"
        Me.BtnAV_GrnGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_GrnGainM.TabIndex = 185
        Me.BtnAV_GrnGainM.Tag = "&H76,0"
        Me.BtnAV_GrnGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_GrnGainM.UseVisualStyleBackColor = True
        '
        'BtnAV_GrnGainP
        '
        Me.BtnAV_GrnGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_GrnGainP.Image = CType(resources.GetObject("BtnAV_GrnGainP.Image"), System.Drawing.Image)
        Me.BtnAV_GrnGainP.Location = New System.Drawing.Point(182, 286)
        Me.BtnAV_GrnGainP.Name = "BtnAV_GrnGainP"
        Me.BtnAV_GrnGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_GrnGainP.TabIndex = 184
        Me.BtnAV_GrnGainP.Tag = "&H76,1"
        Me.BtnAV_GrnGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_GrnGainP.UseVisualStyleBackColor = True
        '
        'BtnAV_RedGainM
        '
        Me.BtnAV_RedGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_RedGainM.Image = CType(resources.GetObject("BtnAV_RedGainM.Image"), System.Drawing.Image)
        Me.BtnAV_RedGainM.Location = New System.Drawing.Point(214, 243)
        Me.BtnAV_RedGainM.Name = "BtnAV_RedGainM"
        Me.BtnAV_RedGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_RedGainM.TabIndex = 186
        Me.BtnAV_RedGainM.Tag = "&H6D,0"
        Me.BtnAV_RedGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_RedGainM.UseVisualStyleBackColor = True
        '
        'BtnAV_RedGainP
        '
        Me.BtnAV_RedGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_RedGainP.Image = CType(resources.GetObject("BtnAV_RedGainP.Image"), System.Drawing.Image)
        Me.BtnAV_RedGainP.Location = New System.Drawing.Point(182, 243)
        Me.BtnAV_RedGainP.Name = "BtnAV_RedGainP"
        Me.BtnAV_RedGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_RedGainP.TabIndex = 183
        Me.BtnAV_RedGainP.Tag = "&H6D,1"
        Me.BtnAV_RedGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_RedGainP.UseVisualStyleBackColor = True
        '
        'BtnAV_BluOffsetM
        '
        Me.BtnAV_BluOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_BluOffsetM.Image = CType(resources.GetObject("BtnAV_BluOffsetM.Image"), System.Drawing.Image)
        Me.BtnAV_BluOffsetM.Location = New System.Drawing.Point(214, 204)
        Me.BtnAV_BluOffsetM.Name = "BtnAV_BluOffsetM"
        Me.BtnAV_BluOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_BluOffsetM.TabIndex = 180
        Me.BtnAV_BluOffsetM.Tag = "&H64,0"
        Me.BtnAV_BluOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_BluOffsetM.UseVisualStyleBackColor = True
        '
        'BtnAV_BluOffsetP
        '
        Me.BtnAV_BluOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_BluOffsetP.Image = CType(resources.GetObject("BtnAV_BluOffsetP.Image"), System.Drawing.Image)
        Me.BtnAV_BluOffsetP.Location = New System.Drawing.Point(182, 204)
        Me.BtnAV_BluOffsetP.Name = "BtnAV_BluOffsetP"
        Me.BtnAV_BluOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_BluOffsetP.TabIndex = 179
        Me.BtnAV_BluOffsetP.Tag = "&H64,1"
        Me.BtnAV_BluOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_BluOffsetP.UseVisualStyleBackColor = True
        '
        'BtnAV_GrnOffsetM
        '
        Me.BtnAV_GrnOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_GrnOffsetM.Image = CType(resources.GetObject("BtnAV_GrnOffsetM.Image"), System.Drawing.Image)
        Me.BtnAV_GrnOffsetM.Location = New System.Drawing.Point(214, 159)
        Me.BtnAV_GrnOffsetM.Name = "BtnAV_GrnOffsetM"
        Me.BtnAV_GrnOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_GrnOffsetM.TabIndex = 182
        Me.BtnAV_GrnOffsetM.Tag = "&H5B,0"
        Me.BtnAV_GrnOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_GrnOffsetM.UseVisualStyleBackColor = True
        '
        'BtnAV_GrnOffsetP
        '
        Me.BtnAV_GrnOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_GrnOffsetP.Image = CType(resources.GetObject("BtnAV_GrnOffsetP.Image"), System.Drawing.Image)
        Me.BtnAV_GrnOffsetP.Location = New System.Drawing.Point(182, 159)
        Me.BtnAV_GrnOffsetP.Name = "BtnAV_GrnOffsetP"
        Me.BtnAV_GrnOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_GrnOffsetP.TabIndex = 178
        Me.BtnAV_GrnOffsetP.Tag = "&H5B,1"
        Me.BtnAV_GrnOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_GrnOffsetP.UseVisualStyleBackColor = True
        '
        'BtnAV_RedOffsetM
        '
        Me.BtnAV_RedOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_RedOffsetM.Image = CType(resources.GetObject("BtnAV_RedOffsetM.Image"), System.Drawing.Image)
        Me.BtnAV_RedOffsetM.Location = New System.Drawing.Point(214, 120)
        Me.BtnAV_RedOffsetM.Name = "BtnAV_RedOffsetM"
        Me.BtnAV_RedOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_RedOffsetM.TabIndex = 181
        Me.BtnAV_RedOffsetM.Tag = "&H52,0"
        Me.BtnAV_RedOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_RedOffsetM.UseVisualStyleBackColor = True
        '
        'BtnAV_RedOffsetP
        '
        Me.BtnAV_RedOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_RedOffsetP.Image = CType(resources.GetObject("BtnAV_RedOffsetP.Image"), System.Drawing.Image)
        Me.BtnAV_RedOffsetP.Location = New System.Drawing.Point(182, 120)
        Me.BtnAV_RedOffsetP.Name = "BtnAV_RedOffsetP"
        Me.BtnAV_RedOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_RedOffsetP.TabIndex = 177
        Me.BtnAV_RedOffsetP.Tag = "&H52,1"
        Me.BtnAV_RedOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_RedOffsetP.UseVisualStyleBackColor = True
        '
        'HSAV_BluGain
        '
        Me.HSAV_BluGain.Location = New System.Drawing.Point(20, 332)
        Me.HSAV_BluGain.Maximum = 264
        Me.HSAV_BluGain.Name = "HSAV_BluGain"
        Me.HSAV_BluGain.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_BluGain.TabIndex = 171
        Me.HSAV_BluGain.Tag = "&H7D"
        Me.HSAV_BluGain.Value = 128
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 315)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 170
        Me.Label17.Text = "蓝色前景："
        '
        'HSAV_GrnGain
        '
        Me.HSAV_GrnGain.Location = New System.Drawing.Point(20, 286)
        Me.HSAV_GrnGain.Maximum = 264
        Me.HSAV_GrnGain.Name = "HSAV_GrnGain"
        Me.HSAV_GrnGain.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_GrnGain.TabIndex = 169
        Me.HSAV_GrnGain.Tag = "&H74"
        Me.HSAV_GrnGain.Value = 128
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 269)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 12)
        Me.Label22.TabIndex = 168
        Me.Label22.Text = "绿色前景："
        '
        'BtnAV_HueP
        '
        Me.BtnAV_HueP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_HueP.Image = CType(resources.GetObject("BtnAV_HueP.Image"), System.Drawing.Image)
        Me.BtnAV_HueP.Location = New System.Drawing.Point(182, 30)
        Me.BtnAV_HueP.Name = "BtnAV_HueP"
        Me.BtnAV_HueP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_HueP.TabIndex = 160
        Me.BtnAV_HueP.Tag = "&H91,1"
        Me.BtnAV_HueP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_HueP.UseVisualStyleBackColor = True
        '
        'HSAV_RedGain
        '
        Me.HSAV_RedGain.Location = New System.Drawing.Point(18, 245)
        Me.HSAV_RedGain.Maximum = 264
        Me.HSAV_RedGain.Name = "HSAV_RedGain"
        Me.HSAV_RedGain.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_RedGain.TabIndex = 167
        Me.HSAV_RedGain.Tag = "&H6B"
        Me.HSAV_RedGain.Value = 128
        '
        'BtnAV_SaturationP
        '
        Me.BtnAV_SaturationP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_SaturationP.Image = CType(resources.GetObject("BtnAV_SaturationP.Image"), System.Drawing.Image)
        Me.BtnAV_SaturationP.Location = New System.Drawing.Point(182, 75)
        Me.BtnAV_SaturationP.Name = "BtnAV_SaturationP"
        Me.BtnAV_SaturationP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_SaturationP.TabIndex = 151
        Me.BtnAV_SaturationP.Tag = "&H94,1"
        Me.BtnAV_SaturationP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_SaturationP.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 228)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 12)
        Me.Label23.TabIndex = 166
        Me.Label23.Text = "红色前景："
        '
        'BtnAV_SaturationM
        '
        Me.BtnAV_SaturationM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_SaturationM.Image = CType(resources.GetObject("BtnAV_SaturationM.Image"), System.Drawing.Image)
        Me.BtnAV_SaturationM.Location = New System.Drawing.Point(214, 75)
        Me.BtnAV_SaturationM.Name = "BtnAV_SaturationM"
        Me.BtnAV_SaturationM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_SaturationM.TabIndex = 157
        Me.BtnAV_SaturationM.Tag = "&H94,0"
        Me.BtnAV_SaturationM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_SaturationM.UseVisualStyleBackColor = True
        '
        'HSAV_BluOffset
        '
        Me.HSAV_BluOffset.Location = New System.Drawing.Point(20, 204)
        Me.HSAV_BluOffset.Maximum = 29
        Me.HSAV_BluOffset.Name = "HSAV_BluOffset"
        Me.HSAV_BluOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_BluOffset.TabIndex = 165
        Me.HSAV_BluOffset.Tag = "&H62"
        Me.HSAV_BluOffset.Value = 10
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 187)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 12)
        Me.Label24.TabIndex = 164
        Me.Label24.Text = "蓝色背景："
        '
        'BtnAV_HueM
        '
        Me.BtnAV_HueM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_HueM.Image = CType(resources.GetObject("BtnAV_HueM.Image"), System.Drawing.Image)
        Me.BtnAV_HueM.Location = New System.Drawing.Point(214, 30)
        Me.BtnAV_HueM.Name = "BtnAV_HueM"
        Me.BtnAV_HueM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_HueM.TabIndex = 161
        Me.BtnAV_HueM.Tag = "&H91,0"
        Me.BtnAV_HueM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_HueM.UseVisualStyleBackColor = True
        '
        'HSAV_GrnOffset
        '
        Me.HSAV_GrnOffset.Location = New System.Drawing.Point(20, 159)
        Me.HSAV_GrnOffset.Maximum = 29
        Me.HSAV_GrnOffset.Name = "HSAV_GrnOffset"
        Me.HSAV_GrnOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_GrnOffset.TabIndex = 163
        Me.HSAV_GrnOffset.Tag = "&H59"
        Me.HSAV_GrnOffset.Value = 10
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 142)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 12)
        Me.Label25.TabIndex = 162
        Me.Label25.Text = "绿色背景："
        '
        'HSAV_RedOffset
        '
        Me.HSAV_RedOffset.Location = New System.Drawing.Point(18, 120)
        Me.HSAV_RedOffset.Maximum = 29
        Me.HSAV_RedOffset.Name = "HSAV_RedOffset"
        Me.HSAV_RedOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_RedOffset.TabIndex = 146
        Me.HSAV_RedOffset.Tag = "&H50"
        Me.HSAV_RedOffset.Value = 10
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(14, 103)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 12)
        Me.Label29.TabIndex = 145
        Me.Label29.Text = "红色背景："
        '
        'HSAV_Saturation
        '
        Me.HSAV_Saturation.Location = New System.Drawing.Point(20, 79)
        Me.HSAV_Saturation.Maximum = 109
        Me.HSAV_Saturation.Name = "HSAV_Saturation"
        Me.HSAV_Saturation.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_Saturation.TabIndex = 144
        Me.HSAV_Saturation.Tag = "&H92"
        Me.HSAV_Saturation.Value = 52
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(16, 62)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 143
        Me.Label30.Text = "饱和度："
        '
        'HSAV_Hue
        '
        Me.HSAV_Hue.Location = New System.Drawing.Point(20, 34)
        Me.HSAV_Hue.Maximum = 109
        Me.HSAV_Hue.Name = "HSAV_Hue"
        Me.HSAV_Hue.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_Hue.TabIndex = 6
        Me.HSAV_Hue.Tag = "&H8F"
        Me.HSAV_Hue.Value = 50
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(16, 17)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 12)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "色调："
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.Button9)
        Me.GroupBox3.Controls.Add(Me.Button10)
        Me.GroupBox3.Controls.Add(Me.Button15)
        Me.GroupBox3.Controls.Add(Me.HSAV_Contrast)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.HSAV_Brightness)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.BtnAV_VSizeM)
        Me.GroupBox3.Controls.Add(Me.BtnAV_VSizeP)
        Me.GroupBox3.Controls.Add(Me.BtnAV_HSizeM)
        Me.GroupBox3.Controls.Add(Me.BtnAV_HSizeP)
        Me.GroupBox3.Controls.Add(Me.BtnAV_VPosM)
        Me.GroupBox3.Controls.Add(Me.BtnAV_VPosP)
        Me.GroupBox3.Controls.Add(Me.BtnAV_HPosM)
        Me.GroupBox3.Controls.Add(Me.BtnAV_HPosP)
        Me.GroupBox3.Controls.Add(Me.HScrollBar16)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.HSAV_HSize)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.HSAV_VPos)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.HSAV_HPos)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.BtnAV_SharpnessM)
        Me.GroupBox3.Controls.Add(Me.BtnAV_SharpnessP)
        Me.GroupBox3.Controls.Add(Me.HSAV_Sharpness)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 15)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 364)
        Me.GroupBox3.TabIndex = 170
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "画面"
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(218, 67)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(27, 20)
        Me.Button8.TabIndex = 197
        Me.Button8.Tag = "&H48,0"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(185, 67)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(27, 20)
        Me.Button9.TabIndex = 196
        Me.Button9.Tag = "&H48,1"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(217, 30)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(27, 20)
        Me.Button10.TabIndex = 198
        Me.Button10.Tag = "&H3C,0"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.Location = New System.Drawing.Point(185, 30)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(27, 20)
        Me.Button15.TabIndex = 195
        Me.Button15.Tag = "&H3C,1"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button15.UseVisualStyleBackColor = True
        '
        'HSAV_Contrast
        '
        Me.HSAV_Contrast.Location = New System.Drawing.Point(20, 73)
        Me.HSAV_Contrast.Maximum = 109
        Me.HSAV_Contrast.Name = "HSAV_Contrast"
        Me.HSAV_Contrast.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_Contrast.TabIndex = 192
        Me.HSAV_Contrast.Tag = "&H46"
        Me.HSAV_Contrast.Value = 52
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(16, 56)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(53, 12)
        Me.Label45.TabIndex = 191
        Me.Label45.Text = "对比度："
        '
        'HSAV_Brightness
        '
        Me.HSAV_Brightness.Location = New System.Drawing.Point(20, 37)
        Me.HSAV_Brightness.Maximum = 109
        Me.HSAV_Brightness.Name = "HSAV_Brightness"
        Me.HSAV_Brightness.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_Brightness.TabIndex = 190
        Me.HSAV_Brightness.Tag = "&H3A"
        Me.HSAV_Brightness.Value = 52
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(16, 20)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 12)
        Me.Label46.TabIndex = 189
        Me.Label46.Text = "亮度："
        '
        'BtnAV_VSizeM
        '
        Me.BtnAV_VSizeM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_VSizeM.Image = CType(resources.GetObject("BtnAV_VSizeM.Image"), System.Drawing.Image)
        Me.BtnAV_VSizeM.Location = New System.Drawing.Point(217, 284)
        Me.BtnAV_VSizeM.Name = "BtnAV_VSizeM"
        Me.BtnAV_VSizeM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_VSizeM.TabIndex = 180
        Me.BtnAV_VSizeM.Tag = "&HAC,0"
        Me.BtnAV_VSizeM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_VSizeM.UseVisualStyleBackColor = True
        '
        'BtnAV_VSizeP
        '
        Me.BtnAV_VSizeP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_VSizeP.Image = CType(resources.GetObject("BtnAV_VSizeP.Image"), System.Drawing.Image)
        Me.BtnAV_VSizeP.Location = New System.Drawing.Point(185, 284)
        Me.BtnAV_VSizeP.Name = "BtnAV_VSizeP"
        Me.BtnAV_VSizeP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_VSizeP.TabIndex = 178
        Me.BtnAV_VSizeP.Tag = "&HAC,1"
        Me.BtnAV_VSizeP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_VSizeP.UseVisualStyleBackColor = True
        '
        'BtnAV_HSizeM
        '
        Me.BtnAV_HSizeM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_HSizeM.Image = CType(resources.GetObject("BtnAV_HSizeM.Image"), System.Drawing.Image)
        Me.BtnAV_HSizeM.Location = New System.Drawing.Point(217, 243)
        Me.BtnAV_HSizeM.Name = "BtnAV_HSizeM"
        Me.BtnAV_HSizeM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_HSizeM.TabIndex = 181
        Me.BtnAV_HSizeM.Tag = "&HA9,0"
        Me.BtnAV_HSizeM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_HSizeM.UseVisualStyleBackColor = True
        '
        'BtnAV_HSizeP
        '
        Me.BtnAV_HSizeP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_HSizeP.Image = CType(resources.GetObject("BtnAV_HSizeP.Image"), System.Drawing.Image)
        Me.BtnAV_HSizeP.Location = New System.Drawing.Point(185, 243)
        Me.BtnAV_HSizeP.Name = "BtnAV_HSizeP"
        Me.BtnAV_HSizeP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_HSizeP.TabIndex = 179
        Me.BtnAV_HSizeP.Tag = "&HA9,1"
        Me.BtnAV_HSizeP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_HSizeP.UseVisualStyleBackColor = True
        '
        'BtnAV_VPosM
        '
        Me.BtnAV_VPosM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_VPosM.Image = CType(resources.GetObject("BtnAV_VPosM.Image"), System.Drawing.Image)
        Me.BtnAV_VPosM.Location = New System.Drawing.Point(217, 198)
        Me.BtnAV_VPosM.Name = "BtnAV_VPosM"
        Me.BtnAV_VPosM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_VPosM.TabIndex = 174
        Me.BtnAV_VPosM.Tag = "&H9D,0"
        Me.BtnAV_VPosM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_VPosM.UseVisualStyleBackColor = True
        '
        'BtnAV_VPosP
        '
        Me.BtnAV_VPosP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_VPosP.Image = CType(resources.GetObject("BtnAV_VPosP.Image"), System.Drawing.Image)
        Me.BtnAV_VPosP.Location = New System.Drawing.Point(185, 198)
        Me.BtnAV_VPosP.Name = "BtnAV_VPosP"
        Me.BtnAV_VPosP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_VPosP.TabIndex = 172
        Me.BtnAV_VPosP.Tag = "&H9D,1"
        Me.BtnAV_VPosP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_VPosP.UseVisualStyleBackColor = True
        '
        'BtnAV_HPosM
        '
        Me.BtnAV_HPosM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_HPosM.Image = CType(resources.GetObject("BtnAV_HPosM.Image"), System.Drawing.Image)
        Me.BtnAV_HPosM.Location = New System.Drawing.Point(218, 157)
        Me.BtnAV_HPosM.Name = "BtnAV_HPosM"
        Me.BtnAV_HPosM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_HPosM.TabIndex = 175
        Me.BtnAV_HPosM.Tag = "&H9A,0"
        Me.BtnAV_HPosM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_HPosM.UseVisualStyleBackColor = True
        '
        'BtnAV_HPosP
        '
        Me.BtnAV_HPosP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_HPosP.Image = CType(resources.GetObject("BtnAV_HPosP.Image"), System.Drawing.Image)
        Me.BtnAV_HPosP.Location = New System.Drawing.Point(185, 157)
        Me.BtnAV_HPosP.Name = "BtnAV_HPosP"
        Me.BtnAV_HPosP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_HPosP.TabIndex = 173
        Me.BtnAV_HPosP.Tag = "&H9A,1"
        Me.BtnAV_HPosP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_HPosP.UseVisualStyleBackColor = True
        '
        'HScrollBar16
        '
        Me.HScrollBar16.Location = New System.Drawing.Point(20, 286)
        Me.HScrollBar16.Maximum = 209
        Me.HScrollBar16.Name = "HScrollBar16"
        Me.HScrollBar16.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar16.TabIndex = 169
        Me.HScrollBar16.Tag = "&HAA"
        Me.HScrollBar16.Value = 100
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 269)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 168
        Me.Label16.Text = "垂直大小："
        '
        'HSAV_HSize
        '
        Me.HSAV_HSize.Location = New System.Drawing.Point(18, 245)
        Me.HSAV_HSize.Maximum = 209
        Me.HSAV_HSize.Name = "HSAV_HSize"
        Me.HSAV_HSize.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_HSize.TabIndex = 167
        Me.HSAV_HSize.Tag = "&HA7"
        Me.HSAV_HSize.Value = 100
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 228)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 166
        Me.Label10.Text = "水平大小："
        '
        'HSAV_VPos
        '
        Me.HSAV_VPos.Location = New System.Drawing.Point(20, 204)
        Me.HSAV_VPos.Maximum = 209
        Me.HSAV_VPos.Name = "HSAV_VPos"
        Me.HSAV_VPos.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_VPos.TabIndex = 165
        Me.HSAV_VPos.Tag = "&H9B"
        Me.HSAV_VPos.Value = 100
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 187)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 164
        Me.Label12.Text = "垂直位置："
        '
        'HSAV_HPos
        '
        Me.HSAV_HPos.Location = New System.Drawing.Point(20, 159)
        Me.HSAV_HPos.Maximum = 209
        Me.HSAV_HPos.Name = "HSAV_HPos"
        Me.HSAV_HPos.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_HPos.TabIndex = 163
        Me.HSAV_HPos.Tag = "&H98"
        Me.HSAV_HPos.Value = 100
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 142)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 162
        Me.Label15.Text = "水平位置："
        '
        'BtnAV_SharpnessM
        '
        Me.BtnAV_SharpnessM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_SharpnessM.Image = CType(resources.GetObject("BtnAV_SharpnessM.Image"), System.Drawing.Image)
        Me.BtnAV_SharpnessM.Location = New System.Drawing.Point(217, 114)
        Me.BtnAV_SharpnessM.Name = "BtnAV_SharpnessM"
        Me.BtnAV_SharpnessM.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_SharpnessM.TabIndex = 158
        Me.BtnAV_SharpnessM.Tag = "&H8E,0"
        Me.BtnAV_SharpnessM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_SharpnessM.UseVisualStyleBackColor = True
        '
        'BtnAV_SharpnessP
        '
        Me.BtnAV_SharpnessP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnAV_SharpnessP.Image = CType(resources.GetObject("BtnAV_SharpnessP.Image"), System.Drawing.Image)
        Me.BtnAV_SharpnessP.Location = New System.Drawing.Point(185, 114)
        Me.BtnAV_SharpnessP.Name = "BtnAV_SharpnessP"
        Me.BtnAV_SharpnessP.Size = New System.Drawing.Size(27, 20)
        Me.BtnAV_SharpnessP.TabIndex = 152
        Me.BtnAV_SharpnessP.Tag = "&H8E,1"
        Me.BtnAV_SharpnessP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAV_SharpnessP.UseVisualStyleBackColor = True
        '
        'HSAV_Sharpness
        '
        Me.HSAV_Sharpness.Location = New System.Drawing.Point(18, 120)
        Me.HSAV_Sharpness.Maximum = 72
        Me.HSAV_Sharpness.Name = "HSAV_Sharpness"
        Me.HSAV_Sharpness.Size = New System.Drawing.Size(159, 16)
        Me.HSAV_Sharpness.TabIndex = 146
        Me.HSAV_Sharpness.Tag = "&H8C"
        Me.HSAV_Sharpness.Value = 31
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 145
        Me.Label11.Text = "锐度："
        '
        'TabPageVGA
        '
        Me.TabPageVGA.Controls.Add(Me.GroupBox6)
        Me.TabPageVGA.Controls.Add(Me.GroupBox5)
        Me.TabPageVGA.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVGA.Name = "TabPageVGA"
        Me.TabPageVGA.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPageVGA.Size = New System.Drawing.Size(517, 393)
        Me.TabPageVGA.TabIndex = 2
        Me.TabPageVGA.Text = "VGA"
        Me.TabPageVGA.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.BtnPCBluGainM)
        Me.GroupBox6.Controls.Add(Me.BtnPCBluGainP)
        Me.GroupBox6.Controls.Add(Me.BtnPCGrnGainM)
        Me.GroupBox6.Controls.Add(Me.BtnPCGrnGainP)
        Me.GroupBox6.Controls.Add(Me.BtnPCRedGainM)
        Me.GroupBox6.Controls.Add(Me.BtnPCRedGainP)
        Me.GroupBox6.Controls.Add(Me.BtnPCBluOffsetM)
        Me.GroupBox6.Controls.Add(Me.BtnPCBluOffsetP)
        Me.GroupBox6.Controls.Add(Me.BtnPCGrnOffsetM)
        Me.GroupBox6.Controls.Add(Me.BtnPCGrnOffsetP)
        Me.GroupBox6.Controls.Add(Me.BtnPCRedOffsetM)
        Me.GroupBox6.Controls.Add(Me.BtnPCRedOffsetP)
        Me.GroupBox6.Controls.Add(Me.HSPC_BluGain)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.HSPC_GrnGain)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.HSPC_RedGain)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.HSPC_BluOffset)
        Me.GroupBox6.Controls.Add(Me.Label52)
        Me.GroupBox6.Controls.Add(Me.HSPC_GrnOffset)
        Me.GroupBox6.Controls.Add(Me.Label53)
        Me.GroupBox6.Controls.Add(Me.HSPC_RedOffset)
        Me.GroupBox6.Controls.Add(Me.Label54)
        Me.GroupBox6.Location = New System.Drawing.Point(260, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(246, 326)
        Me.GroupBox6.TabIndex = 172
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "颜色"
        '
        'BtnPCBluGainM
        '
        Me.BtnPCBluGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCBluGainM.Image = CType(resources.GetObject("BtnPCBluGainM.Image"), System.Drawing.Image)
        Me.BtnPCBluGainM.Location = New System.Drawing.Point(212, 241)
        Me.BtnPCBluGainM.Name = "BtnPCBluGainM"
        Me.BtnPCBluGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCBluGainM.TabIndex = 183
        Me.BtnPCBluGainM.Tag = "&H79,0"
        Me.BtnPCBluGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCBluGainM.UseVisualStyleBackColor = True
        '
        'BtnPCBluGainP
        '
        Me.BtnPCBluGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCBluGainP.Image = CType(resources.GetObject("BtnPCBluGainP.Image"), System.Drawing.Image)
        Me.BtnPCBluGainP.Location = New System.Drawing.Point(180, 241)
        Me.BtnPCBluGainP.Name = "BtnPCBluGainP"
        Me.BtnPCBluGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCBluGainP.TabIndex = 179
        Me.BtnPCBluGainP.Tag = "&H79,1"
        Me.BtnPCBluGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCBluGainP.UseVisualStyleBackColor = True
        '
        'BtnPCGrnGainM
        '
        Me.BtnPCGrnGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCGrnGainM.Image = CType(resources.GetObject("BtnPCGrnGainM.Image"), System.Drawing.Image)
        Me.BtnPCGrnGainM.Location = New System.Drawing.Point(212, 195)
        Me.BtnPCGrnGainM.Name = "BtnPCGrnGainM"
        Me.BtnPCGrnGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCGrnGainM.TabIndex = 186
        Me.BtnPCGrnGainM.Tag = "&H70,0"
        Me.BtnPCGrnGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCGrnGainM.UseVisualStyleBackColor = True
        '
        'BtnPCGrnGainP
        '
        Me.BtnPCGrnGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCGrnGainP.Image = CType(resources.GetObject("BtnPCGrnGainP.Image"), System.Drawing.Image)
        Me.BtnPCGrnGainP.Location = New System.Drawing.Point(180, 195)
        Me.BtnPCGrnGainP.Name = "BtnPCGrnGainP"
        Me.BtnPCGrnGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCGrnGainP.TabIndex = 181
        Me.BtnPCGrnGainP.Tag = "&H70,1"
        Me.BtnPCGrnGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCGrnGainP.UseVisualStyleBackColor = True
        '
        'BtnPCRedGainM
        '
        Me.BtnPCRedGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCRedGainM.Image = CType(resources.GetObject("BtnPCRedGainM.Image"), System.Drawing.Image)
        Me.BtnPCRedGainM.Location = New System.Drawing.Point(212, 154)
        Me.BtnPCRedGainM.Name = "BtnPCRedGainM"
        Me.BtnPCRedGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCRedGainM.TabIndex = 185
        Me.BtnPCRedGainM.Tag = "&H67,0"
        Me.BtnPCRedGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCRedGainM.UseVisualStyleBackColor = True
        '
        'BtnPCRedGainP
        '
        Me.BtnPCRedGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCRedGainP.Image = CType(resources.GetObject("BtnPCRedGainP.Image"), System.Drawing.Image)
        Me.BtnPCRedGainP.Location = New System.Drawing.Point(180, 154)
        Me.BtnPCRedGainP.Name = "BtnPCRedGainP"
        Me.BtnPCRedGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCRedGainP.TabIndex = 180
        Me.BtnPCRedGainP.Tag = "&H67,1"
        Me.BtnPCRedGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCRedGainP.UseVisualStyleBackColor = True
        '
        'BtnPCBluOffsetM
        '
        Me.BtnPCBluOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCBluOffsetM.Image = CType(resources.GetObject("BtnPCBluOffsetM.Image"), System.Drawing.Image)
        Me.BtnPCBluOffsetM.Location = New System.Drawing.Point(212, 113)
        Me.BtnPCBluOffsetM.Name = "BtnPCBluOffsetM"
        Me.BtnPCBluOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCBluOffsetM.TabIndex = 184
        Me.BtnPCBluOffsetM.Tag = "&H5E,0"
        Me.BtnPCBluOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCBluOffsetM.UseVisualStyleBackColor = True
        '
        'BtnPCBluOffsetP
        '
        Me.BtnPCBluOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCBluOffsetP.Image = CType(resources.GetObject("BtnPCBluOffsetP.Image"), System.Drawing.Image)
        Me.BtnPCBluOffsetP.Location = New System.Drawing.Point(180, 113)
        Me.BtnPCBluOffsetP.Name = "BtnPCBluOffsetP"
        Me.BtnPCBluOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCBluOffsetP.TabIndex = 182
        Me.BtnPCBluOffsetP.Tag = "&H5E,1"
        Me.BtnPCBluOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCBluOffsetP.UseVisualStyleBackColor = True
        '
        'BtnPCGrnOffsetM
        '
        Me.BtnPCGrnOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCGrnOffsetM.Image = CType(resources.GetObject("BtnPCGrnOffsetM.Image"), System.Drawing.Image)
        Me.BtnPCGrnOffsetM.Location = New System.Drawing.Point(212, 64)
        Me.BtnPCGrnOffsetM.Name = "BtnPCGrnOffsetM"
        Me.BtnPCGrnOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCGrnOffsetM.TabIndex = 187
        Me.BtnPCGrnOffsetM.Tag = "&H55,0"
        Me.BtnPCGrnOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCGrnOffsetM.UseVisualStyleBackColor = True
        '
        'BtnPCGrnOffsetP
        '
        Me.BtnPCGrnOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCGrnOffsetP.Image = CType(resources.GetObject("BtnPCGrnOffsetP.Image"), System.Drawing.Image)
        Me.BtnPCGrnOffsetP.Location = New System.Drawing.Point(180, 64)
        Me.BtnPCGrnOffsetP.Name = "BtnPCGrnOffsetP"
        Me.BtnPCGrnOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCGrnOffsetP.TabIndex = 178
        Me.BtnPCGrnOffsetP.Tag = "&H55,1"
        Me.BtnPCGrnOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCGrnOffsetP.UseVisualStyleBackColor = True
        '
        'BtnPCRedOffsetM
        '
        Me.BtnPCRedOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCRedOffsetM.Image = CType(resources.GetObject("BtnPCRedOffsetM.Image"), System.Drawing.Image)
        Me.BtnPCRedOffsetM.Location = New System.Drawing.Point(212, 28)
        Me.BtnPCRedOffsetM.Name = "BtnPCRedOffsetM"
        Me.BtnPCRedOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCRedOffsetM.TabIndex = 189
        Me.BtnPCRedOffsetM.Tag = "&H4C,0"
        Me.BtnPCRedOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCRedOffsetM.UseVisualStyleBackColor = True
        '
        'BtnPCRedOffsetP
        '
        Me.BtnPCRedOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCRedOffsetP.Image = CType(resources.GetObject("BtnPCRedOffsetP.Image"), System.Drawing.Image)
        Me.BtnPCRedOffsetP.Location = New System.Drawing.Point(180, 28)
        Me.BtnPCRedOffsetP.Name = "BtnPCRedOffsetP"
        Me.BtnPCRedOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCRedOffsetP.TabIndex = 188
        Me.BtnPCRedOffsetP.Tag = "&H4C,1"
        Me.BtnPCRedOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCRedOffsetP.UseVisualStyleBackColor = True
        '
        'HSPC_BluGain
        '
        Me.HSPC_BluGain.Location = New System.Drawing.Point(18, 245)
        Me.HSPC_BluGain.Maximum = 264
        Me.HSPC_BluGain.Name = "HSPC_BluGain"
        Me.HSPC_BluGain.Size = New System.Drawing.Size(159, 16)
        Me.HSPC_BluGain.TabIndex = 171
        Me.HSPC_BluGain.Tag = "&H77"
        Me.HSPC_BluGain.Value = 128
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(14, 228)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 12)
        Me.Label47.TabIndex = 170
        Me.Label47.Text = "蓝色前景："
        '
        'HSPC_GrnGain
        '
        Me.HSPC_GrnGain.Location = New System.Drawing.Point(18, 199)
        Me.HSPC_GrnGain.Maximum = 264
        Me.HSPC_GrnGain.Name = "HSPC_GrnGain"
        Me.HSPC_GrnGain.Size = New System.Drawing.Size(159, 16)
        Me.HSPC_GrnGain.TabIndex = 169
        Me.HSPC_GrnGain.Tag = "&H6E"
        Me.HSPC_GrnGain.Value = 128
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(14, 182)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(65, 12)
        Me.Label48.TabIndex = 168
        Me.Label48.Text = "绿色前景："
        '
        'HSPC_RedGain
        '
        Me.HSPC_RedGain.Location = New System.Drawing.Point(16, 158)
        Me.HSPC_RedGain.Maximum = 264
        Me.HSPC_RedGain.Name = "HSPC_RedGain"
        Me.HSPC_RedGain.Size = New System.Drawing.Size(159, 16)
        Me.HSPC_RedGain.TabIndex = 167
        Me.HSPC_RedGain.Tag = "&H65"
        Me.HSPC_RedGain.Value = 128
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(12, 141)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(65, 12)
        Me.Label50.TabIndex = 166
        Me.Label50.Text = "红色前景："
        '
        'HSPC_BluOffset
        '
        Me.HSPC_BluOffset.Location = New System.Drawing.Point(18, 117)
        Me.HSPC_BluOffset.Maximum = 29
        Me.HSPC_BluOffset.Name = "HSPC_BluOffset"
        Me.HSPC_BluOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSPC_BluOffset.TabIndex = 165
        Me.HSPC_BluOffset.Tag = "&H5C"
        Me.HSPC_BluOffset.Value = 10
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(14, 100)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(65, 12)
        Me.Label52.TabIndex = 164
        Me.Label52.Text = "蓝色背景："
        '
        'HSPC_GrnOffset
        '
        Me.HSPC_GrnOffset.Location = New System.Drawing.Point(18, 72)
        Me.HSPC_GrnOffset.Maximum = 29
        Me.HSPC_GrnOffset.Name = "HSPC_GrnOffset"
        Me.HSPC_GrnOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSPC_GrnOffset.TabIndex = 163
        Me.HSPC_GrnOffset.Tag = "&H53"
        Me.HSPC_GrnOffset.Value = 10
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(14, 55)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 12)
        Me.Label53.TabIndex = 162
        Me.Label53.Text = "绿色背景："
        '
        'HSPC_RedOffset
        '
        Me.HSPC_RedOffset.Location = New System.Drawing.Point(16, 33)
        Me.HSPC_RedOffset.Maximum = 29
        Me.HSPC_RedOffset.Name = "HSPC_RedOffset"
        Me.HSPC_RedOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSPC_RedOffset.TabIndex = 146
        Me.HSPC_RedOffset.Tag = "&H4A"
        Me.HSPC_RedOffset.Value = 10
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(12, 16)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(65, 12)
        Me.Label54.TabIndex = 145
        Me.Label54.Text = "红色背景："
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button11)
        Me.GroupBox5.Controls.Add(Me.Button12)
        Me.GroupBox5.Controls.Add(Me.Button13)
        Me.GroupBox5.Controls.Add(Me.Button14)
        Me.GroupBox5.Controls.Add(Me.HSPC_Contrast)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.HSPC_Brightness)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.BtnPCVerPosM)
        Me.GroupBox5.Controls.Add(Me.BtnPCVerPosP)
        Me.GroupBox5.Controls.Add(Me.BtnPCHorPosM)
        Me.GroupBox5.Controls.Add(Me.BtnPCHorPosP)
        Me.GroupBox5.Controls.Add(Me.HSPC_VerPos)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.HSPC_HorPos)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(248, 326)
        Me.GroupBox5.TabIndex = 171
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "画面"
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(215, 68)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(27, 20)
        Me.Button11.TabIndex = 187
        Me.Button11.Tag = "&H40,0"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(182, 68)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(27, 20)
        Me.Button12.TabIndex = 186
        Me.Button12.Tag = "&H40,1"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(214, 31)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(27, 20)
        Me.Button13.TabIndex = 188
        Me.Button13.Tag = "&H35,0"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(182, 31)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(27, 20)
        Me.Button14.TabIndex = 185
        Me.Button14.Tag = "&H35,1"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button14.UseVisualStyleBackColor = True
        '
        'HSPC_Contrast
        '
        Me.HSPC_Contrast.Location = New System.Drawing.Point(21, 72)
        Me.HSPC_Contrast.Maximum = 109
        Me.HSPC_Contrast.Name = "HSPC_Contrast"
        Me.HSPC_Contrast.Size = New System.Drawing.Size(159, 16)
        Me.HSPC_Contrast.TabIndex = 182
        Me.HSPC_Contrast.Tag = "&H3E"
        Me.HSPC_Contrast.Value = 50
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(17, 55)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 181
        Me.Label39.Text = "对比度："
        '
        'HSPC_Brightness
        '
        Me.HSPC_Brightness.Location = New System.Drawing.Point(21, 36)
        Me.HSPC_Brightness.Maximum = 109
        Me.HSPC_Brightness.Name = "HSPC_Brightness"
        Me.HSPC_Brightness.Size = New System.Drawing.Size(159, 16)
        Me.HSPC_Brightness.TabIndex = 180
        Me.HSPC_Brightness.Tag = "&H34"
        Me.HSPC_Brightness.Value = 50
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(17, 19)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(41, 12)
        Me.Label40.TabIndex = 179
        Me.Label40.Text = "亮度："
        '
        'BtnPCVerPosM
        '
        Me.BtnPCVerPosM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCVerPosM.Image = CType(resources.GetObject("BtnPCVerPosM.Image"), System.Drawing.Image)
        Me.BtnPCVerPosM.Location = New System.Drawing.Point(215, 154)
        Me.BtnPCVerPosM.Name = "BtnPCVerPosM"
        Me.BtnPCVerPosM.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCVerPosM.TabIndex = 171
        Me.BtnPCVerPosM.Tag = "&H85,0"
        Me.BtnPCVerPosM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCVerPosM.UseVisualStyleBackColor = True
        '
        'BtnPCVerPosP
        '
        Me.BtnPCVerPosP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCVerPosP.Image = CType(resources.GetObject("BtnPCVerPosP.Image"), System.Drawing.Image)
        Me.BtnPCVerPosP.Location = New System.Drawing.Point(183, 154)
        Me.BtnPCVerPosP.Name = "BtnPCVerPosP"
        Me.BtnPCVerPosP.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCVerPosP.TabIndex = 170
        Me.BtnPCVerPosP.Tag = "&H85,1"
        Me.BtnPCVerPosP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCVerPosP.UseVisualStyleBackColor = True
        '
        'BtnPCHorPosM
        '
        Me.BtnPCHorPosM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCHorPosM.Image = CType(resources.GetObject("BtnPCHorPosM.Image"), System.Drawing.Image)
        Me.BtnPCHorPosM.Location = New System.Drawing.Point(215, 108)
        Me.BtnPCHorPosM.Name = "BtnPCHorPosM"
        Me.BtnPCHorPosM.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCHorPosM.TabIndex = 172
        Me.BtnPCHorPosM.Tag = "&H82,0"
        Me.BtnPCHorPosM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCHorPosM.UseVisualStyleBackColor = True
        '
        'BtnPCHorPosP
        '
        Me.BtnPCHorPosP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnPCHorPosP.Image = CType(resources.GetObject("BtnPCHorPosP.Image"), System.Drawing.Image)
        Me.BtnPCHorPosP.Location = New System.Drawing.Point(182, 109)
        Me.BtnPCHorPosP.Name = "BtnPCHorPosP"
        Me.BtnPCHorPosP.Size = New System.Drawing.Size(27, 20)
        Me.BtnPCHorPosP.TabIndex = 169
        Me.BtnPCHorPosP.Tag = "&H82,1"
        Me.BtnPCHorPosP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPCHorPosP.UseVisualStyleBackColor = True
        '
        'HSPC_VerPos
        '
        Me.HSPC_VerPos.Location = New System.Drawing.Point(21, 158)
        Me.HSPC_VerPos.Maximum = 109
        Me.HSPC_VerPos.Name = "HSPC_VerPos"
        Me.HSPC_VerPos.Size = New System.Drawing.Size(159, 16)
        Me.HSPC_VerPos.TabIndex = 165
        Me.HSPC_VerPos.Tag = "&H83"
        Me.HSPC_VerPos.Value = 50
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(17, 141)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(65, 12)
        Me.Label32.TabIndex = 164
        Me.Label32.Text = "垂直位置："
        '
        'HSPC_HorPos
        '
        Me.HSPC_HorPos.Location = New System.Drawing.Point(21, 113)
        Me.HSPC_HorPos.Maximum = 109
        Me.HSPC_HorPos.Name = "HSPC_HorPos"
        Me.HSPC_HorPos.Size = New System.Drawing.Size(159, 16)
        Me.HSPC_HorPos.TabIndex = 163
        Me.HSPC_HorPos.Tag = "&H80"
        Me.HSPC_HorPos.Value = 50
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(17, 96)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 12)
        Me.Label33.TabIndex = 162
        Me.Label33.Text = "水平位置："
        '
        'TabPageHDMI
        '
        Me.TabPageHDMI.Controls.Add(Me.GroupBox8)
        Me.TabPageHDMI.Controls.Add(Me.GroupBox7)
        Me.TabPageHDMI.Location = New System.Drawing.Point(4, 22)
        Me.TabPageHDMI.Name = "TabPageHDMI"
        Me.TabPageHDMI.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPageHDMI.Size = New System.Drawing.Size(517, 393)
        Me.TabPageHDMI.TabIndex = 3
        Me.TabPageHDMI.Text = "HDMI"
        Me.TabPageHDMI.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button4)
        Me.GroupBox8.Controls.Add(Me.Button5)
        Me.GroupBox8.Controls.Add(Me.Button6)
        Me.GroupBox8.Controls.Add(Me.Button7)
        Me.GroupBox8.Controls.Add(Me.HScrollBar1)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.HScrollBar2)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(246, 326)
        Me.GroupBox8.TabIndex = 175
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "画面"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(214, 68)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 20)
        Me.Button4.TabIndex = 197
        Me.Button4.Tag = "&H44,0"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(181, 68)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 20)
        Me.Button5.TabIndex = 196
        Me.Button5.Tag = "&H44,1"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(213, 31)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(27, 20)
        Me.Button6.TabIndex = 198
        Me.Button6.Tag = "&H39,0"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(181, 31)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(27, 20)
        Me.Button7.TabIndex = 195
        Me.Button7.Tag = "&H39,1"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button7.UseVisualStyleBackColor = True
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Location = New System.Drawing.Point(15, 70)
        Me.HScrollBar1.Maximum = 109
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar1.TabIndex = 192
        Me.HScrollBar1.Tag = "&H42"
        Me.HScrollBar1.Value = 50
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(11, 53)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 191
        Me.Label21.Text = "对比度："
        '
        'HScrollBar2
        '
        Me.HScrollBar2.Location = New System.Drawing.Point(15, 34)
        Me.HScrollBar2.Maximum = 109
        Me.HScrollBar2.Name = "HScrollBar2"
        Me.HScrollBar2.Size = New System.Drawing.Size(159, 16)
        Me.HScrollBar2.TabIndex = 190
        Me.HScrollBar2.Tag = "&H37"
        Me.HScrollBar2.Value = 50
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(11, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 12)
        Me.Label26.TabIndex = 189
        Me.Label26.Text = "亮度："
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.BtnDVIBluGainM)
        Me.GroupBox7.Controls.Add(Me.BtnDVIBluGainP)
        Me.GroupBox7.Controls.Add(Me.BtnDVIGrnGainM)
        Me.GroupBox7.Controls.Add(Me.BtnDVIGrnGainP)
        Me.GroupBox7.Controls.Add(Me.BtnDVIRedGainM)
        Me.GroupBox7.Controls.Add(Me.BtnDVIRedGainP)
        Me.GroupBox7.Controls.Add(Me.BtnDVIBluOffsetM)
        Me.GroupBox7.Controls.Add(Me.BtnDVIBluOffsetP)
        Me.GroupBox7.Controls.Add(Me.BtnDVIGrnOffsetM)
        Me.GroupBox7.Controls.Add(Me.BtnDVIGrnOffsetP)
        Me.GroupBox7.Controls.Add(Me.BtnDVIRedOffsetM)
        Me.GroupBox7.Controls.Add(Me.BtnDVIRedOffsetP)
        Me.GroupBox7.Controls.Add(Me.HSDVI_BluGain)
        Me.GroupBox7.Controls.Add(Me.Label34)
        Me.GroupBox7.Controls.Add(Me.HSDVI_GrnGain)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Controls.Add(Me.HSDVI_RedGain)
        Me.GroupBox7.Controls.Add(Me.Label41)
        Me.GroupBox7.Controls.Add(Me.HSDVI_BluOffset)
        Me.GroupBox7.Controls.Add(Me.Label42)
        Me.GroupBox7.Controls.Add(Me.HSDVI_GrnOffset)
        Me.GroupBox7.Controls.Add(Me.Label43)
        Me.GroupBox7.Controls.Add(Me.HSDVI_RedOffset)
        Me.GroupBox7.Controls.Add(Me.Label44)
        Me.GroupBox7.Location = New System.Drawing.Point(258, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(248, 326)
        Me.GroupBox7.TabIndex = 174
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "颜色"
        '
        'BtnDVIBluGainM
        '
        Me.BtnDVIBluGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIBluGainM.Image = CType(resources.GetObject("BtnDVIBluGainM.Image"), System.Drawing.Image)
        Me.BtnDVIBluGainM.Location = New System.Drawing.Point(213, 241)
        Me.BtnDVIBluGainM.Name = "BtnDVIBluGainM"
        Me.BtnDVIBluGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIBluGainM.TabIndex = 184
        Me.BtnDVIBluGainM.Tag = "&H7C,0"
        Me.BtnDVIBluGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIBluGainM.UseVisualStyleBackColor = True
        '
        'BtnDVIBluGainP
        '
        Me.BtnDVIBluGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIBluGainP.Image = CType(resources.GetObject("BtnDVIBluGainP.Image"), System.Drawing.Image)
        Me.BtnDVIBluGainP.Location = New System.Drawing.Point(180, 241)
        Me.BtnDVIBluGainP.Name = "BtnDVIBluGainP"
        Me.BtnDVIBluGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIBluGainP.TabIndex = 180
        Me.BtnDVIBluGainP.Tag = "&H7C,1"
        Me.BtnDVIBluGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIBluGainP.UseVisualStyleBackColor = True
        '
        'BtnDVIGrnGainM
        '
        Me.BtnDVIGrnGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIGrnGainM.Image = CType(resources.GetObject("BtnDVIGrnGainM.Image"), System.Drawing.Image)
        Me.BtnDVIGrnGainM.Location = New System.Drawing.Point(212, 197)
        Me.BtnDVIGrnGainM.Name = "BtnDVIGrnGainM"
        Me.BtnDVIGrnGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIGrnGainM.TabIndex = 183
        Me.BtnDVIGrnGainM.Tag = "&H73,0"
        Me.BtnDVIGrnGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIGrnGainM.UseVisualStyleBackColor = True
        '
        'BtnDVIGrnGainP
        '
        Me.BtnDVIGrnGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIGrnGainP.Image = CType(resources.GetObject("BtnDVIGrnGainP.Image"), System.Drawing.Image)
        Me.BtnDVIGrnGainP.Location = New System.Drawing.Point(180, 197)
        Me.BtnDVIGrnGainP.Name = "BtnDVIGrnGainP"
        Me.BtnDVIGrnGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIGrnGainP.TabIndex = 181
        Me.BtnDVIGrnGainP.Tag = "&H73,1"
        Me.BtnDVIGrnGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIGrnGainP.UseVisualStyleBackColor = True
        '
        'BtnDVIRedGainM
        '
        Me.BtnDVIRedGainM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIRedGainM.Image = CType(resources.GetObject("BtnDVIRedGainM.Image"), System.Drawing.Image)
        Me.BtnDVIRedGainM.Location = New System.Drawing.Point(213, 154)
        Me.BtnDVIRedGainM.Name = "BtnDVIRedGainM"
        Me.BtnDVIRedGainM.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIRedGainM.TabIndex = 185
        Me.BtnDVIRedGainM.Tag = "&H6A,0"
        Me.BtnDVIRedGainM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIRedGainM.UseVisualStyleBackColor = True
        '
        'BtnDVIRedGainP
        '
        Me.BtnDVIRedGainP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIRedGainP.Image = CType(resources.GetObject("BtnDVIRedGainP.Image"), System.Drawing.Image)
        Me.BtnDVIRedGainP.Location = New System.Drawing.Point(179, 154)
        Me.BtnDVIRedGainP.Name = "BtnDVIRedGainP"
        Me.BtnDVIRedGainP.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIRedGainP.TabIndex = 178
        Me.BtnDVIRedGainP.Tag = "&H6A,1"
        Me.BtnDVIRedGainP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIRedGainP.UseVisualStyleBackColor = True
        '
        'BtnDVIBluOffsetM
        '
        Me.BtnDVIBluOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIBluOffsetM.Image = CType(resources.GetObject("BtnDVIBluOffsetM.Image"), System.Drawing.Image)
        Me.BtnDVIBluOffsetM.Location = New System.Drawing.Point(212, 115)
        Me.BtnDVIBluOffsetM.Name = "BtnDVIBluOffsetM"
        Me.BtnDVIBluOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIBluOffsetM.TabIndex = 187
        Me.BtnDVIBluOffsetM.Tag = "&H61,0"
        Me.BtnDVIBluOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIBluOffsetM.UseVisualStyleBackColor = True
        '
        'BtnDVIBluOffsetP
        '
        Me.BtnDVIBluOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIBluOffsetP.Image = CType(resources.GetObject("BtnDVIBluOffsetP.Image"), System.Drawing.Image)
        Me.BtnDVIBluOffsetP.Location = New System.Drawing.Point(180, 115)
        Me.BtnDVIBluOffsetP.Name = "BtnDVIBluOffsetP"
        Me.BtnDVIBluOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIBluOffsetP.TabIndex = 179
        Me.BtnDVIBluOffsetP.Tag = "&H61,1"
        Me.BtnDVIBluOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIBluOffsetP.UseVisualStyleBackColor = True
        '
        'BtnDVIGrnOffsetM
        '
        Me.BtnDVIGrnOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIGrnOffsetM.Image = CType(resources.GetObject("BtnDVIGrnOffsetM.Image"), System.Drawing.Image)
        Me.BtnDVIGrnOffsetM.Location = New System.Drawing.Point(212, 68)
        Me.BtnDVIGrnOffsetM.Name = "BtnDVIGrnOffsetM"
        Me.BtnDVIGrnOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIGrnOffsetM.TabIndex = 186
        Me.BtnDVIGrnOffsetM.Tag = "&H58,0"
        Me.BtnDVIGrnOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIGrnOffsetM.UseVisualStyleBackColor = True
        '
        'BtnDVIGrnOffsetP
        '
        Me.BtnDVIGrnOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIGrnOffsetP.Image = CType(resources.GetObject("BtnDVIGrnOffsetP.Image"), System.Drawing.Image)
        Me.BtnDVIGrnOffsetP.Location = New System.Drawing.Point(180, 68)
        Me.BtnDVIGrnOffsetP.Name = "BtnDVIGrnOffsetP"
        Me.BtnDVIGrnOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIGrnOffsetP.TabIndex = 182
        Me.BtnDVIGrnOffsetP.Tag = "&H58,1"
        Me.BtnDVIGrnOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIGrnOffsetP.UseVisualStyleBackColor = True
        '
        'BtnDVIRedOffsetM
        '
        Me.BtnDVIRedOffsetM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIRedOffsetM.Image = CType(resources.GetObject("BtnDVIRedOffsetM.Image"), System.Drawing.Image)
        Me.BtnDVIRedOffsetM.Location = New System.Drawing.Point(212, 28)
        Me.BtnDVIRedOffsetM.Name = "BtnDVIRedOffsetM"
        Me.BtnDVIRedOffsetM.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIRedOffsetM.TabIndex = 189
        Me.BtnDVIRedOffsetM.Tag = "&H4F,0"
        Me.BtnDVIRedOffsetM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIRedOffsetM.UseVisualStyleBackColor = True
        '
        'BtnDVIRedOffsetP
        '
        Me.BtnDVIRedOffsetP.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDVIRedOffsetP.Image = CType(resources.GetObject("BtnDVIRedOffsetP.Image"), System.Drawing.Image)
        Me.BtnDVIRedOffsetP.Location = New System.Drawing.Point(180, 28)
        Me.BtnDVIRedOffsetP.Name = "BtnDVIRedOffsetP"
        Me.BtnDVIRedOffsetP.Size = New System.Drawing.Size(27, 20)
        Me.BtnDVIRedOffsetP.TabIndex = 188
        Me.BtnDVIRedOffsetP.Tag = "&H4F,1"
        Me.BtnDVIRedOffsetP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDVIRedOffsetP.UseVisualStyleBackColor = True
        '
        'HSDVI_BluGain
        '
        Me.HSDVI_BluGain.Location = New System.Drawing.Point(18, 245)
        Me.HSDVI_BluGain.Maximum = 264
        Me.HSDVI_BluGain.Name = "HSDVI_BluGain"
        Me.HSDVI_BluGain.Size = New System.Drawing.Size(159, 16)
        Me.HSDVI_BluGain.TabIndex = 171
        Me.HSDVI_BluGain.Tag = "&H7A"
        Me.HSDVI_BluGain.Value = 128
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(14, 228)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 12)
        Me.Label34.TabIndex = 170
        Me.Label34.Text = "蓝色前景："
        '
        'HSDVI_GrnGain
        '
        Me.HSDVI_GrnGain.Location = New System.Drawing.Point(18, 199)
        Me.HSDVI_GrnGain.Maximum = 264
        Me.HSDVI_GrnGain.Name = "HSDVI_GrnGain"
        Me.HSDVI_GrnGain.Size = New System.Drawing.Size(159, 16)
        Me.HSDVI_GrnGain.TabIndex = 169
        Me.HSDVI_GrnGain.Tag = "&H71"
        Me.HSDVI_GrnGain.Value = 128
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(14, 182)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 12)
        Me.Label38.TabIndex = 168
        Me.Label38.Text = "绿色前景："
        '
        'HSDVI_RedGain
        '
        Me.HSDVI_RedGain.Location = New System.Drawing.Point(16, 158)
        Me.HSDVI_RedGain.Maximum = 264
        Me.HSDVI_RedGain.Name = "HSDVI_RedGain"
        Me.HSDVI_RedGain.Size = New System.Drawing.Size(159, 16)
        Me.HSDVI_RedGain.TabIndex = 167
        Me.HSDVI_RedGain.Tag = "&H68"
        Me.HSDVI_RedGain.Value = 128
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 141)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(65, 12)
        Me.Label41.TabIndex = 166
        Me.Label41.Text = "红色前景："
        '
        'HSDVI_BluOffset
        '
        Me.HSDVI_BluOffset.Location = New System.Drawing.Point(18, 117)
        Me.HSDVI_BluOffset.Maximum = 29
        Me.HSDVI_BluOffset.Name = "HSDVI_BluOffset"
        Me.HSDVI_BluOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSDVI_BluOffset.TabIndex = 165
        Me.HSDVI_BluOffset.Tag = "&H5F"
        Me.HSDVI_BluOffset.Value = 10
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(14, 100)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 12)
        Me.Label42.TabIndex = 164
        Me.Label42.Text = "蓝色背景："
        '
        'HSDVI_GrnOffset
        '
        Me.HSDVI_GrnOffset.Location = New System.Drawing.Point(18, 72)
        Me.HSDVI_GrnOffset.Maximum = 29
        Me.HSDVI_GrnOffset.Name = "HSDVI_GrnOffset"
        Me.HSDVI_GrnOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSDVI_GrnOffset.TabIndex = 163
        Me.HSDVI_GrnOffset.Tag = "&H56"
        Me.HSDVI_GrnOffset.Value = 10
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(14, 55)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 12)
        Me.Label43.TabIndex = 162
        Me.Label43.Text = "绿色背景："
        '
        'HSDVI_RedOffset
        '
        Me.HSDVI_RedOffset.Location = New System.Drawing.Point(16, 33)
        Me.HSDVI_RedOffset.Maximum = 29
        Me.HSDVI_RedOffset.Name = "HSDVI_RedOffset"
        Me.HSDVI_RedOffset.Size = New System.Drawing.Size(159, 16)
        Me.HSDVI_RedOffset.TabIndex = 146
        Me.HSDVI_RedOffset.Tag = "&H4D"
        Me.HSDVI_RedOffset.Value = 10
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(12, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(65, 12)
        Me.Label44.TabIndex = 145
        Me.Label44.Text = "红色背景："
        '
        'TabSpecialTab
        '
        Me.TabSpecialTab.Controls.Add(Me.GroupBox11)
        Me.TabSpecialTab.Controls.Add(Me.GroupBox10)
        Me.TabSpecialTab.Location = New System.Drawing.Point(4, 22)
        Me.TabSpecialTab.Name = "TabSpecialTab"
        Me.TabSpecialTab.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabSpecialTab.Size = New System.Drawing.Size(517, 393)
        Me.TabSpecialTab.TabIndex = 4
        Me.TabSpecialTab.Text = "特殊模式调整"
        Me.TabSpecialTab.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Button34)
        Me.GroupBox11.Controls.Add(Me.Button35)
        Me.GroupBox11.Controls.Add(Me.Button36)
        Me.GroupBox11.Controls.Add(Me.Button37)
        Me.GroupBox11.Controls.Add(Me.Label59)
        Me.GroupBox11.Controls.Add(Me.Num720VSize)
        Me.GroupBox11.Controls.Add(Me.Label60)
        Me.GroupBox11.Controls.Add(Me.Num720VPos)
        Me.GroupBox11.Controls.Add(Me.Label61)
        Me.GroupBox11.Controls.Add(Me.Num720HSize)
        Me.GroupBox11.Controls.Add(Me.Label62)
        Me.GroupBox11.Controls.Add(Me.Num720HPos)
        Me.GroupBox11.Location = New System.Drawing.Point(17, 98)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(475, 81)
        Me.GroupBox11.TabIndex = 236
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "720P"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(404, 41)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(65, 24)
        Me.Button34.TabIndex = 238
        Me.Button34.Tag = "&HE7,7"
        Me.Button34.Text = "调整"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(404, 11)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(65, 24)
        Me.Button35.TabIndex = 237
        Me.Button35.Tag = "&HE6,6"
        Me.Button35.Text = "调整"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(175, 39)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(65, 24)
        Me.Button36.TabIndex = 236
        Me.Button36.Tag = "&HE5,5"
        Me.Button36.Text = "调整"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(175, 11)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(65, 24)
        Me.Button37.TabIndex = 235
        Me.Button37.Tag = "&HE4,4"
        Me.Button37.Text = "调整"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(15, 18)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(89, 12)
        Me.Label59.TabIndex = 215
        Me.Label59.Text = "水平位置偏移："
        '
        'Num720VSize
        '
        Me.Num720VSize.Location = New System.Drawing.Point(341, 41)
        Me.Num720VSize.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Num720VSize.Name = "Num720VSize"
        Me.Num720VSize.Size = New System.Drawing.Size(57, 21)
        Me.Num720VSize.TabIndex = 234
        Me.Num720VSize.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(246, 18)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(89, 12)
        Me.Label60.TabIndex = 219
        Me.Label60.Text = "水平大小偏移："
        '
        'Num720VPos
        '
        Me.Num720VPos.Location = New System.Drawing.Point(110, 43)
        Me.Num720VPos.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Num720VPos.Name = "Num720VPos"
        Me.Num720VPos.Size = New System.Drawing.Size(59, 21)
        Me.Num720VPos.TabIndex = 233
        Me.Num720VPos.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(15, 47)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(89, 12)
        Me.Label61.TabIndex = 223
        Me.Label61.Text = "垂直位置偏移："
        '
        'Num720HSize
        '
        Me.Num720HSize.Location = New System.Drawing.Point(341, 14)
        Me.Num720HSize.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Num720HSize.Name = "Num720HSize"
        Me.Num720HSize.Size = New System.Drawing.Size(57, 21)
        Me.Num720HSize.TabIndex = 232
        Me.Num720HSize.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(246, 45)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(89, 12)
        Me.Label62.TabIndex = 227
        Me.Label62.Text = "垂直大小偏移："
        '
        'Num720HPos
        '
        Me.Num720HPos.Location = New System.Drawing.Point(110, 16)
        Me.Num720HPos.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Num720HPos.Name = "Num720HPos"
        Me.Num720HPos.Size = New System.Drawing.Size(59, 21)
        Me.Num720HPos.TabIndex = 231
        Me.Num720HPos.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button33)
        Me.GroupBox10.Controls.Add(Me.Button32)
        Me.GroupBox10.Controls.Add(Me.Button31)
        Me.GroupBox10.Controls.Add(Me.Button30)
        Me.GroupBox10.Controls.Add(Me.Label55)
        Me.GroupBox10.Controls.Add(Me.Num480VSize)
        Me.GroupBox10.Controls.Add(Me.Label56)
        Me.GroupBox10.Controls.Add(Me.Num480VPos)
        Me.GroupBox10.Controls.Add(Me.Label58)
        Me.GroupBox10.Controls.Add(Me.Num480HSize)
        Me.GroupBox10.Controls.Add(Me.Label57)
        Me.GroupBox10.Controls.Add(Me.Num480HPos)
        Me.GroupBox10.Location = New System.Drawing.Point(17, 11)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(475, 81)
        Me.GroupBox10.TabIndex = 235
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "480P"
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(404, 41)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(65, 24)
        Me.Button33.TabIndex = 238
        Me.Button33.Tag = "&HE3,3"
        Me.Button33.Text = "调整"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(404, 11)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(65, 24)
        Me.Button32.TabIndex = 237
        Me.Button32.Tag = "&HE2,2"
        Me.Button32.Text = "调整"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(175, 39)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(65, 24)
        Me.Button31.TabIndex = 236
        Me.Button31.Tag = "&HE1,1"
        Me.Button31.Text = "调整"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(175, 11)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(65, 24)
        Me.Button30.TabIndex = 235
        Me.Button30.Tag = "&HE0,0"
        Me.Button30.Text = "调整"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(15, 18)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(89, 12)
        Me.Label55.TabIndex = 215
        Me.Label55.Text = "水平位置偏移："
        '
        'Num480VSize
        '
        Me.Num480VSize.Location = New System.Drawing.Point(341, 41)
        Me.Num480VSize.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Num480VSize.Name = "Num480VSize"
        Me.Num480VSize.Size = New System.Drawing.Size(57, 21)
        Me.Num480VSize.TabIndex = 234
        Me.Num480VSize.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(246, 18)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(89, 12)
        Me.Label56.TabIndex = 219
        Me.Label56.Text = "水平大小偏移："
        '
        'Num480VPos
        '
        Me.Num480VPos.Location = New System.Drawing.Point(110, 43)
        Me.Num480VPos.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Num480VPos.Name = "Num480VPos"
        Me.Num480VPos.Size = New System.Drawing.Size(59, 21)
        Me.Num480VPos.TabIndex = 233
        Me.Num480VPos.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(15, 47)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(89, 12)
        Me.Label58.TabIndex = 223
        Me.Label58.Text = "垂直位置偏移："
        '
        'Num480HSize
        '
        Me.Num480HSize.Location = New System.Drawing.Point(341, 14)
        Me.Num480HSize.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Num480HSize.Name = "Num480HSize"
        Me.Num480HSize.Size = New System.Drawing.Size(57, 21)
        Me.Num480HSize.TabIndex = 232
        Me.Num480HSize.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(246, 45)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(89, 12)
        Me.Label57.TabIndex = 227
        Me.Label57.Text = "垂直大小偏移："
        '
        'Num480HPos
        '
        Me.Num480HPos.Location = New System.Drawing.Point(110, 16)
        Me.Num480HPos.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Num480HPos.Name = "Num480HPos"
        Me.Num480HPos.Size = New System.Drawing.Size(59, 21)
        Me.Num480HPos.TabIndex = 231
        Me.Num480HPos.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.NumVerSizeH)
        Me.TabPage1.Controls.Add(Me.NumHorSizeH)
        Me.TabPage1.Controls.Add(Me.BtnVerOffset)
        Me.TabPage1.Controls.Add(Me.BtnHorOffset)
        Me.TabPage1.Controls.Add(Me.BtnVerSize)
        Me.TabPage1.Controls.Add(Me.BtnHorSize)
        Me.TabPage1.Controls.Add(Me.NumVerSize)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.NumHorSize)
        Me.TabPage1.Controls.Add(Me.Label66)
        Me.TabPage1.Controls.Add(Me.NumVerOffset)
        Me.TabPage1.Controls.Add(Me.NumHorOffset)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage1.Size = New System.Drawing.Size(517, 393)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "异形拼接调整"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'NumVerSizeH
        '
        Me.NumVerSizeH.Location = New System.Drawing.Point(110, 124)
        Me.NumVerSizeH.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumVerSizeH.Name = "NumVerSizeH"
        Me.NumVerSizeH.Size = New System.Drawing.Size(112, 21)
        Me.NumVerSizeH.TabIndex = 250
        Me.NumVerSizeH.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumHorSizeH
        '
        Me.NumHorSizeH.Location = New System.Drawing.Point(110, 97)
        Me.NumHorSizeH.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumHorSizeH.Name = "NumHorSizeH"
        Me.NumHorSizeH.Size = New System.Drawing.Size(112, 21)
        Me.NumHorSizeH.TabIndex = 249
        Me.NumHorSizeH.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'BtnVerOffset
        '
        Me.BtnVerOffset.Location = New System.Drawing.Point(346, 66)
        Me.BtnVerOffset.Name = "BtnVerOffset"
        Me.BtnVerOffset.Size = New System.Drawing.Size(97, 24)
        Me.BtnVerOffset.TabIndex = 246
        Me.BtnVerOffset.Tag = "&HC1,1"
        Me.BtnVerOffset.Text = "调整"
        Me.BtnVerOffset.UseVisualStyleBackColor = True
        '
        'BtnHorOffset
        '
        Me.BtnHorOffset.Location = New System.Drawing.Point(346, 36)
        Me.BtnHorOffset.Name = "BtnHorOffset"
        Me.BtnHorOffset.Size = New System.Drawing.Size(97, 24)
        Me.BtnHorOffset.TabIndex = 245
        Me.BtnHorOffset.Tag = "&HC0,0"
        Me.BtnHorOffset.Text = "调整"
        Me.BtnHorOffset.UseVisualStyleBackColor = True
        '
        'BtnVerSize
        '
        Me.BtnVerSize.Location = New System.Drawing.Point(346, 124)
        Me.BtnVerSize.Name = "BtnVerSize"
        Me.BtnVerSize.Size = New System.Drawing.Size(97, 24)
        Me.BtnVerSize.TabIndex = 244
        Me.BtnVerSize.Tag = "&HC3,3"
        Me.BtnVerSize.Text = "调整"
        Me.BtnVerSize.UseVisualStyleBackColor = True
        '
        'BtnHorSize
        '
        Me.BtnHorSize.Location = New System.Drawing.Point(346, 94)
        Me.BtnHorSize.Name = "BtnHorSize"
        Me.BtnHorSize.Size = New System.Drawing.Size(97, 24)
        Me.BtnHorSize.TabIndex = 243
        Me.BtnHorSize.Tag = "&HC2,2"
        Me.BtnHorSize.Text = "调整"
        Me.BtnHorSize.UseVisualStyleBackColor = True
        '
        'NumVerSize
        '
        Me.NumVerSize.Location = New System.Drawing.Point(228, 124)
        Me.NumVerSize.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumVerSize.Name = "NumVerSize"
        Me.NumVerSize.Size = New System.Drawing.Size(112, 21)
        Me.NumVerSize.TabIndex = 242
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(17, 102)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(89, 12)
        Me.Label65.TabIndex = 239
        Me.Label65.Text = "水平大小偏移："
        '
        'NumHorSize
        '
        Me.NumHorSize.Location = New System.Drawing.Point(228, 97)
        Me.NumHorSize.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumHorSize.Name = "NumHorSize"
        Me.NumHorSize.Size = New System.Drawing.Size(112, 21)
        Me.NumHorSize.TabIndex = 241
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(17, 129)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(89, 12)
        Me.Label66.TabIndex = 240
        Me.Label66.Text = "垂直大小偏移："
        '
        'NumVerOffset
        '
        Me.NumVerOffset.Location = New System.Drawing.Point(228, 67)
        Me.NumVerOffset.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumVerOffset.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumVerOffset.Name = "NumVerOffset"
        Me.NumVerOffset.Size = New System.Drawing.Size(112, 21)
        Me.NumVerOffset.TabIndex = 235
        Me.NumVerOffset.Value = New Decimal(New Integer() {768, 0, 0, 0})
        '
        'NumHorOffset
        '
        Me.NumHorOffset.Location = New System.Drawing.Point(228, 40)
        Me.NumHorOffset.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.NumHorOffset.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumHorOffset.Name = "NumHorOffset"
        Me.NumHorOffset.Size = New System.Drawing.Size(112, 21)
        Me.NumHorOffset.TabIndex = 234
        Me.NumHorOffset.Value = New Decimal(New Integer() {1366, 0, 0, 0})
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(15, 43)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(89, 12)
        Me.Label63.TabIndex = 224
        Me.Label63.Text = "水平位置偏移："
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(15, 72)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(89, 12)
        Me.Label64.TabIndex = 225
        Me.Label64.Text = "垂直位置偏移："
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(564, 437)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(89, 26)
        Me.btnOK.TabIndex = 131
        Me.btnOK.Text = "确定(&O)"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Enabled = False
        Me.Label18.Location = New System.Drawing.Point(12, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 132
        Me.Label18.Text = "开始屏："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Enabled = False
        Me.Label20.Location = New System.Drawing.Point(12, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 133
        Me.Label20.Text = "结束屏："
        '
        'NumStart
        '
        Me.NumStart.Enabled = False
        Me.NumStart.Location = New System.Drawing.Point(65, 21)
        Me.NumStart.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumStart.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumStart.Name = "NumStart"
        Me.NumStart.Size = New System.Drawing.Size(60, 21)
        Me.NumStart.TabIndex = 134
        Me.NumStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumEnd
        '
        Me.NumEnd.Enabled = False
        Me.NumEnd.Location = New System.Drawing.Point(65, 54)
        Me.NumEnd.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumEnd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumEnd.Name = "NumEnd"
        Me.NumEnd.Size = New System.Drawing.Size(60, 21)
        Me.NumEnd.TabIndex = 135
        Me.NumEnd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RadSelf
        '
        Me.RadSelf.AutoSize = True
        Me.RadSelf.Location = New System.Drawing.Point(18, 90)
        Me.RadSelf.Name = "RadSelf"
        Me.RadSelf.Size = New System.Drawing.Size(107, 16)
        Me.RadSelf.TabIndex = 141
        Me.RadSelf.Text = "对自定义屏调整"
        Me.RadSelf.UseVisualStyleBackColor = True
        '
        'RadAll
        '
        Me.RadAll.AutoSize = True
        Me.RadAll.Location = New System.Drawing.Point(18, 110)
        Me.RadAll.Name = "RadAll"
        Me.RadAll.Size = New System.Drawing.Size(95, 16)
        Me.RadAll.TabIndex = 142
        Me.RadAll.Text = "对所有屏调整"
        Me.RadAll.UseVisualStyleBackColor = True
        '
        'RadSelect
        '
        Me.RadSelect.AutoSize = True
        Me.RadSelect.Checked = True
        Me.RadSelect.Location = New System.Drawing.Point(18, 131)
        Me.RadSelect.Name = "RadSelect"
        Me.RadSelect.Size = New System.Drawing.Size(95, 16)
        Me.RadSelect.TabIndex = 143
        Me.RadSelect.TabStop = True
        Me.RadSelect.Text = "对选中屏调整"
        Me.RadSelect.UseVisualStyleBackColor = True
        '
        'frmAdjustment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 468)
        Me.Controls.Add(Me.RadSelect)
        Me.Controls.Add(Me.RadAll)
        Me.Controls.Add(Me.RadSelf)
        Me.Controls.Add(Me.NumEnd)
        Me.Controls.Add(Me.NumStart)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabAdjustment)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdjustment"
        Me.Text = "屏幕调整"
        Me.TabAdjustment.ResumeLayout(False)
        Me.TabPageGeneral.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPageAV.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPageVGA.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPageHDMI.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabSpecialTab.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.Num720VSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num720VPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num720HSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num720HPos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.Num480VSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num480VPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num480HSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num480HPos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.NumVerSizeH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHorSizeH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumVerSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHorSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumVerOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHorOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEnd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents Button1 As System.Windows.Forms.Button
End Class
