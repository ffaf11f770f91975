' Sends display adjustment commands to a range of panels from buttons, scroll bars and number
' boxes. Each handler first works out the target panels from the radio buttons: the current
' selection through frmMain.GetSelect, the fixed range 1 to 255, or the panels numbered NumStart
' to NumEnd. It writes that range into bytes 2 and 3 of bDataSend1, or bytes 4 and 5 of mPIPData.
' It then builds a command from the control's Tag and hands it to ProcessDC806NormalCmd or
' SendDC806MoreData. The range must be written before the command is processed, because those
' calls read it from the same buffers.
Imports System.Threading
Imports System.Security.Cryptography

Imports System.Management

Partial Public Class frmAdjustment
    Inherits System.Windows.Forms.Form

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The button's Tag is passed on unchanged as the command string; the only work done here is
    ''' filling in the target range first.
    ''' </summary>
    Private Sub BtnBackLightP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnADCBluGainM.Click, BtnADCBluGainP.Click, BtnADCGrnGainM.Click, BtnADCGrnGainP.Click, BtnADCRedGainM.Click, BtnADCRedGainP.Click, BtnADCBluOffsetM.Click, BtnADCBluOffsetP.Click, BtnADCGrnOffsetM.Click, BtnADCGrnOffsetP.Click, BtnADCRedOffsetM.Click, BtnADCRedOffsetP.Click, BtnVBorderM.Click, BtnVBorderP.Click, BtnHBorderM.Click, BtnHBorderP.Click, BtnBackLightM.Click, BtnBackLightP.Click, BtnAV_VSizeM.Click, BtnAV_VSizeP.Click, BtnAV_HSizeM.Click, BtnAV_HSizeP.Click, BtnAV_VPosM.Click, BtnAV_VPosP.Click, BtnAV_HPosM.Click, BtnAV_HPosP.Click, BtnAV_SharpnessM.Click, BtnAV_SharpnessP.Click, BtnAV_HueP.Click, BtnAV_SaturationP.Click, BtnAV_SaturationM.Click, BtnAV_HueM.Click, BtnAV_BluGainM.Click, BtnAV_BluGainP.Click, BtnAV_GrnGainM.Click, BtnAV_GrnGainP.Click, BtnAV_RedGainM.Click, BtnAV_RedGainP.Click, BtnAV_BluOffsetM.Click, BtnAV_BluOffsetP.Click, BtnAV_GrnOffsetM.Click, BtnAV_GrnOffsetP.Click, BtnAV_RedOffsetM.Click, BtnAV_RedOffsetP.Click, BtnPCBluGainM.Click, BtnPCBluGainP.Click, BtnPCGrnGainM.Click, BtnPCGrnGainP.Click, BtnPCRedGainM.Click, BtnPCRedGainP.Click, BtnPCBluOffsetM.Click, BtnPCBluOffsetP.Click, BtnPCGrnOffsetM.Click, BtnPCGrnOffsetP.Click, BtnPCRedOffsetM.Click, BtnPCRedOffsetP.Click, BtnPCVerPosM.Click, BtnPCVerPosP.Click, BtnPCHorPosM.Click, BtnPCHorPosP.Click, BtnDVIBluGainM.Click, BtnDVIBluGainP.Click, BtnDVIGrnGainM.Click, BtnDVIGrnGainP.Click, BtnDVIRedGainM.Click, BtnDVIRedGainP.Click, BtnDVIBluOffsetM.Click, BtnDVIBluOffsetP.Click, BtnDVIGrnOffsetM.Click, BtnDVIGrnOffsetP.Click, BtnDVIRedOffsetM.Click, BtnDVIRedOffsetP.Click, Button1.Click, Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button2.Click, Button3.Click, Button16.Click, Button17.Click, Button18.Click, Button19.Click, Button20.Click, Button21.Click, Button22.Click, Button23.Click, Button24.Click, Button25.Click, Button26.Click, Button27.Click, Button28.Click, Button29.Click, Button8.Click, Button9.Click, Button10.Click, Button15.Click

        If RadSelect.Checked Then
            frmMain.GetSelect()
        ElseIf RadAll.Checked Then
            ' Start ID 1 and end ID 255 are written whenever RadAll is chosen, whatever CurPanel
            ' holds.
            bDataSend1(2) = 1 : bDataSend1(3) = 255
        Else
            ' NumStart and NumEnd are 1-based panel numbers, so a value of 1 reads mPanels(0); the
            ' IDs of those panels are sent, not the numbers. If either exceeds PanelCount, the
            ' click sends nothing.
            If NumStart.Value <= CurPanel.PanelCount And NumEnd.Value <= CurPanel.PanelCount Then
                bDataSend1(2) = CurPanel.mPanels(NumStart.Value - 1).ID : bDataSend1(3) = CurPanel.mPanels(NumEnd.Value - 1).ID
            Else : Return
            End If
        End If

        Dim cmdTag As String = sender.tag
        ProcessDC806NormalCmd(cmdTag)

    End Sub

    ''' <summary>
    ''' The range inputs and their labels are usable only while RadSelf is checked, which is the
    ''' case the handlers fall through to after RadSelect and RadAll.
    ''' </summary>
    Private Sub RadSelf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadSelf.CheckedChanged
        If RadSelf.Checked Then
            Label18.Enabled = True : Label20.Enabled = True : NumStart.Enabled = True : NumEnd.Enabled = True
        Else
            Label18.Enabled = False : Label20.Enabled = False : NumStart.Enabled = False : NumEnd.Enabled = False
        End If

    End Sub
    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' One handler serves every slider: it picks the target range the same way as the button
    ''' handler, then appends the slider's new position to the Tag, so a tag "X" at NewValue 40
    ''' becomes "X,40".
    ''' </summary>
    Private Sub HSBacklight_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBacklight.Scroll, HSVerBorder.Scroll, HSHorBorder.Scroll, HSADC_BluGain.Scroll, HSADC_GrnGain.Scroll, HSADC_RedGain.Scroll, HSADC_BluOffset.Scroll, HSADC_GrnOffset.Scroll, HSADC_RedOffset.Scroll, HScrollBar16.Scroll, HSAV_HSize.Scroll, HSAV_VPos.Scroll, HSAV_HPos.Scroll, HSAV_Sharpness.Scroll, HSPC_BluGain.Scroll, HSPC_GrnGain.Scroll, HSPC_RedGain.Scroll, HSPC_BluOffset.Scroll, HSPC_GrnOffset.Scroll, HSPC_RedOffset.Scroll, HSPC_VerPos.Scroll, HSPC_HorPos.Scroll, HSDVI_BluGain.Scroll, HSDVI_GrnGain.Scroll, HSDVI_RedGain.Scroll, HSDVI_BluOffset.Scroll, HSDVI_GrnOffset.Scroll, HSDVI_RedOffset.Scroll, HSPC_Contrast.Scroll, HSPC_Brightness.Scroll, HSAV_Contrast.Scroll, HSAV_Brightness.Scroll, HScrollBar1.Scroll, HScrollBar2.Scroll, HScrollBar3.Scroll, HScrollBar4.Scroll, HScrollBar5.Scroll, HScrollBar6.Scroll, HScrollBar7.Scroll, HScrollBar8.Scroll, HScrollBar9.Scroll, HScrollBar10.Scroll
        If RadSelect.Checked Then
            frmMain.GetSelect()
        ElseIf RadAll.Checked Then
            bDataSend1(2) = 1
            bDataSend1(3) = 255
        Else
            If NumStart.Value <= CurPanel.PanelCount And NumEnd.Value <= CurPanel.PanelCount Then
                bDataSend1(2) = CurPanel.mPanels(NumStart.Value - 1).ID
                bDataSend1(3) = CurPanel.mPanels(NumEnd.Value - 1).ID
            Else : Return
            End If

        End If

        Dim cmdTag As String = sender.tag
        cmdTag &= "," & CStr(e.NewValue)
        ProcessDC806NormalCmd(cmdTag)
        ' Blocks the UI thread for 50 ms after each send, which spaces out the rapid commands a
        ' dragged scroll bar produces.
        Call Thread.Sleep(50)

    End Sub
    ''' <summary>
    ''' The Tag has the form "command,index": the index picks one of eight number boxes, and that
    ''' box's value replaces the text after the comma. For example, a tag "12,5" with Num720VPos at
    ''' 300 becomes "12,300". A tag without a comma sends nothing, and an index outside 0 to 7 sends
    ''' 0.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click, Button32.Click, Button31.Click, Button30.Click, Button34.Click, Button35.Click, Button36.Click, Button37.Click
        Dim bt As Button = sender
        Dim cmdTag As String = bt.Tag
        Dim iPos As Integer = InStr(cmdTag, ",")
        Dim iVal As Integer

        If iPos > 0 Then
            Dim tmp As Integer = CLng(Mid(cmdTag, iPos + 1))
            Select Case tmp
                Case 0 : iVal = Num480HPos.Value
                Case 1 : iVal = Num480VPos.Value
                Case 2 : iVal = Num480HSize.Value
                Case 3 : iVal = Num480VSize.Value
                Case 4 : iVal = Num720HPos.Value
                Case 5 : iVal = Num720VPos.Value
                Case 6 : iVal = Num720HSize.Value
                Case 7 : iVal = Num720VSize.Value
            End Select

            ' Mid up to iPos keeps the comma itself, so the value follows it directly.
            cmdTag = Mid(cmdTag, 1, iPos) & iVal
            ProcessDC806NormalCmd(cmdTag)
            Thread.Sleep(50)
        End If
    End Sub
    ''' <summary>
    ''' Builds the mPIPData block: bytes 0 to 2 are fixed, byte 3 is the number before the comma in
    ''' the Tag, bytes 4 and 5 are the start and end IDs, and bytes 6 and 7 carry a 16-bit value,
    ''' low byte first.
    ''' </summary>
    Private Sub BtnHorOffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnVerSize.Click, BtnHorSize.Click, BtnVerOffset.Click, BtnHorOffset.Click
        Dim iTmp As Integer : Dim iPos As Integer : Dim iTmp1 As Integer

        mPIPData(0) = &HE0 : mPIPData(1) = 9 : mPIPData(2) = &HE0

        If RadSelect.Checked Then
            ' GetSelect leaves its range in bDataSend1, which is copied into the PIP block here.
            frmMain.GetSelect() : mPIPData(4) = bDataSend1(2) : mPIPData(5) = bDataSend1(3)
        ElseIf RadAll.Checked Then
            mPIPData(4) = 1 : mPIPData(5) = 255
        Else
            If NumStart.Value <= CurPanel.PanelCount And NumEnd.Value <= CurPanel.PanelCount Then
                mPIPData(4) = CurPanel.mPanels(NumStart.Value - 1).ID : mPIPData(5) = CurPanel.mPanels(NumEnd.Value - 1).ID
            Else : Return
            End If
        End If

        Dim bt As Button = sender
        Dim cmdTag As String = bt.Tag
        iTmp1 = 0
        iPos = InStr(cmdTag, ",")

        ' Without a comma, byte 3 keeps whatever it held before and the value sent is 0.
        If iPos > 0 Then
            Dim tmp As Integer = CLng(Mid(cmdTag, iPos + 1))
            mPIPData(3) = CLng(Mid(cmdTag, 1, iPos - 1))
            Select Case tmp
                Case 0 : iTmp = NumHorOffset.Value
                Case 1 : iTmp = NumVerOffset.Value
                Case 2 : iTmp = NumHorSize.Value : iTmp1 = NumHorSizeH.Value
                Case 3 : iTmp = NumVerSize.Value : iTmp1 = NumVerSizeH.Value
            End Select
        End If

        ' For the size buttons, the second number box goes into bits 12 and up. For example,
        ' NumHorSize 100 with NumHorSizeH 2 gives 8192 + 100 = 8292 = &H2064, so byte 6 is &H64
        ' and byte 7 is &H20.
        iTmp1 <<= 12
        iTmp += iTmp1

        ' Only the low 16 bits are sent, so anything above bit 15 is dropped.
        mPIPData(6) = iTmp And &HFF
        mPIPData(7) = (iTmp >> 8) And &HFF


        ' All of mPIPData, bytes 0 to 7, is set before this call.
        SendDC806MoreData(True)
    End Sub
End Class
