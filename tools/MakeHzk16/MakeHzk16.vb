Imports System.IO
Imports System.Text

''' <summary>
''' Makes HZK16.GBK, the 16x16 GB2312 dot-matrix font that the program reads beside itself
''' (FrmAVArrayFont, GetFontDotArray): 94 x 94 slots of 32 bytes, 16 rows of 2 bytes with one bit a
''' pixel, in GB2312 code order, from the glyphs of a unifont .hex file ("code:bits", 8 or 16 pixels
''' a row). A code with no character, or with no glyph in the file, stays blank.
''' Run by the program's build: MakeHzk16 unifont.hex HZK16.GBK
''' </summary>
Module MakeHzk16
    Sub Main(ByVal Args() As String)
        Dim Glyphs As New Dictionary(Of Integer, String)
        For Each Line As String In File.ReadLines(Args(0))
            Dim Parts = Line.Split(":"c)
            Glyphs(Convert.ToInt32(Parts(0), 16)) = Parts(1)
        Next
        Dim Gb = Encoding.GetEncoding("gb2312")
        Dim Dots(94 * 94 * 32 - 1) As Byte
        For Code = 0 To 94 * 94 - 1
            Dim Pair As Byte() = {&HA1 + Code \ 94, &HA1 + Code Mod 94}
            Dim Text = Gb.GetString(Pair)
            Dim Bits As String = Nothing
            ' A code without a character decodes to a replacement that does not encode back to it.
            If Text.Length <> 1 OrElse Not Gb.GetBytes(Text).SequenceEqual(Pair) OrElse Not Glyphs.TryGetValue(AscW(Text), Bits) Then Continue For
            Dim Wide = Bits.Length \ 32 ' bytes a row: 1 for 8 pixels, 2 for 16
            For Row = 0 To 15
                For Half = 0 To Wide - 1
                    Dots(Code * 32 + Row * 2 + Half) = Convert.ToByte(Bits.Substring((Row * Wide + Half) * 2, 2), 16)
                Next
            Next
        Next
        File.WriteAllBytes(Args(1), Dots)
    End Sub
End Module
