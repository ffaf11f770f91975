''' <summary>
''' Fills the shared mPIPData buffer with fixed-layout command packets built from this form's
''' controls and sends them with WritePortByte. Each button handler writes a four-byte header, calls
''' FrmMain.GetSelect() and then copies bytes 2 and 3 of bDataSend1, adds its parameter bytes, and
''' ends with a checksum byte. GetSelect runs before the copy so bDataSend1 reflects the current
''' selection.
''' </summary>
Public Class FrmDLPAdjust

    Private Sub ComSelImage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComSelImage.SelectedIndexChanged

    End Sub

    Private Sub BtnSetPattern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSetPattern.Click


        mPIPData(0) = &HE0
        mPIPData(1) = &H8
        mPIPData(2) = &HE0
        mPIPData(3) = &H4

        Call FrmMain.GetSelect()

        mPIPData(4) = bDataSend1(2)
        mPIPData(5) = bDataSend1(3)
        ' The image packet carries the combo box's index as its only parameter byte, so its
        ' checksum lands in byte 7.
        mPIPData(6) = ComSelImage.SelectedIndex

        Dim i As Integer
        Dim mAccu As Integer
        mAccu = 0
        For i = 0 To 6
            mAccu = mAccu + mPIPData(i)
        Next
        ' The checksum is 0xFF minus the low byte of the sum, so the low byte of all the packet's
        ' bytes, checksum included, is 0xFF. For example, a sum of 0x2D3 keeps 0xD3 and yields
        ' 0x2C.
        mAccu = mAccu And &HFF
        mAccu = &HFF - mAccu
        mPIPData(7) = mAccu

        WritePortByte(0, mPIPData, 0, 8)


    End Sub

    Private Sub BtnSetHPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetHPos.Click
        mPIPData(0) = &HE0
        mPIPData(1) = &H9
        mPIPData(2) = &HE0
        mPIPData(3) = &H0
        Dim HPos As Integer
        HPos = NumHPos.Value
        If CheOriH.Checked Then
            ' Setting bit 15 carries the checkbox state in the high byte. For example, 100 becomes
            ' 0x8064 and is sent as 0x80 then 0x64.
            HPos = HPos + &H8000
        End If

        Call FrmMain.GetSelect()
        mPIPData(4) = bDataSend1(2)
        mPIPData(5) = bDataSend1(3)
        ' Positions go high byte first, taking two parameter bytes, so this packet is 9 bytes
        ' long.
        mPIPData(6) = HPos >> 8
        mPIPData(7) = HPos And &HFF

        Dim i As Integer
        Dim mAccu As Integer
        mAccu = 0
        For i = 0 To 7
            mAccu = mAccu + mPIPData(i)
        Next
        mAccu = mAccu And &HFF
        mAccu = &HFF - mAccu
        mPIPData(8) = mAccu

        WritePortByte(0, mPIPData, 0, 9)
    End Sub

    Private Sub BtnSetVPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetVPos.Click
        mPIPData(0) = &HE0
        mPIPData(1) = &H9
        mPIPData(2) = &HE0
        mPIPData(3) = &H2
        Dim VPos As Integer
        VPos = NumVPos.Value
        If CheOriV.Checked Then
            VPos = VPos + &H8000
        End If

        Call FrmMain.GetSelect()
        mPIPData(4) = bDataSend1(2)
        mPIPData(5) = bDataSend1(3)
        mPIPData(6) = VPos >> 8
        mPIPData(7) = VPos And &HFF

        Dim i As Integer
        Dim mAccu As Integer
        mAccu = 0
        For i = 0 To 7
            mAccu = mAccu + mPIPData(i)
        Next
        mAccu = mAccu And &HFF
        mAccu = &HFF - mAccu
        mPIPData(8) = mAccu

        WritePortByte(0, mPIPData, 0, 9)
    End Sub

    Private Sub BtnRotImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRotImage.Click
        mPIPData(0) = &HE0
        mPIPData(1) = &H8
        mPIPData(2) = &HE0
        mPIPData(3) = &H5
        Call FrmMain.GetSelect()
        mPIPData(4) = bDataSend1(2)
        mPIPData(5) = bDataSend1(3)
        ' Each flag is its own bit: V sets bit 1 and H sets bit 0, so both together give 3.
        mPIPData(6) = &H0
        If CheRotV.Checked Then
            mPIPData(6) = mPIPData(6) Or &H2
        End If
        If CheRotH.Checked Then
            mPIPData(6) = mPIPData(6) Or &H1
        End If
        Dim i As Integer
        Dim mAccu As Integer
        mAccu = 0
        For i = 0 To 6
            mAccu = mAccu + mPIPData(i)
        Next
        mAccu = mAccu And &HFF
        mAccu = &HFF - mAccu
        mPIPData(7) = mAccu

        WritePortByte(0, mPIPData, 0, 8)
    End Sub
End Class
