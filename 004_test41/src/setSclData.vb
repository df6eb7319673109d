''' <summary>
''' Plain data holder with public fields and no logic. Every field starts as "" rather than Nothing,
''' so a field that is never set still reads as empty text.
''' </summary>
Public Class setSclData
    ''' <summary>
    ''' The fields are public, so renaming one changes the name every caller uses.
    ''' </summary>
    Public FSCD_NO As String = ""
    Public FSCD_SEQ As String = ""
    Public FREG_KIND As String = ""
    Public FP01_NAME As String = ""
    Public FCTC_NUM As String = ""
    Public FADDR_DES As String = ""
    Public FLAND_DES As String = ""

    ''' <summary>
    ''' Items A01101 to A01116 each get three fields: _Y, _N and _NN. Nothing here keeps more than
    ''' one of the three from being filled, so callers must enforce that.
    ''' </summary>
    Public FCODE_A01101_Y As String = ""
    Public FCODE_A01101_N As String = ""
    Public FCODE_A01101_NN As String = ""
    Public FCODE_A01102_Y As String = ""
    Public FCODE_A01102_N As String = ""
    Public FCODE_A01102_NN As String = ""
    Public FCODE_A01103_Y As String = ""
    Public FCODE_A01103_N As String = ""
    Public FCODE_A01103_NN As String = ""
    Public FCODE_A01104_Y As String = ""
    Public FCODE_A01104_N As String = ""
    Public FCODE_A01104_NN As String = ""
    Public FCODE_A01105_Y As String = ""
    Public FCODE_A01105_N As String = ""
    Public FCODE_A01105_NN As String = ""
    Public FCODE_A01106_Y As String = ""
    Public FCODE_A01106_N As String = ""
    Public FCODE_A01106_NN As String = ""
    Public FCODE_A01107_Y As String = ""
    Public FCODE_A01107_N As String = ""
    Public FCODE_A01107_NN As String = ""
    Public FCODE_A01108_Y As String = ""
    Public FCODE_A01108_N As String = ""
    Public FCODE_A01108_NN As String = ""
    Public FCODE_A01109_Y As String = ""
    Public FCODE_A01109_N As String = ""
    Public FCODE_A01109_NN As String = ""
    Public FCODE_A01110_Y As String = ""
    Public FCODE_A01110_N As String = ""
    Public FCODE_A01110_NN As String = ""
    Public FCODE_A01111_Y As String = ""
    Public FCODE_A01111_N As String = ""
    Public FCODE_A01111_NN As String = ""
    Public FCODE_A01112_Y As String = ""
    Public FCODE_A01112_N As String = ""
    Public FCODE_A01112_NN As String = ""
    Public FCODE_A01113_Y As String = ""
    Public FCODE_A01113_N As String = ""
    Public FCODE_A01113_NN As String = ""
    Public FCODE_A01114_Y As String = ""
    Public FCODE_A01114_N As String = ""
    Public FCODE_A01114_NN As String = ""
    Public FCODE_A01115_Y As String = ""
    Public FCODE_A01115_N As String = ""
    Public FCODE_A01115_NN As String = ""
    Public FCODE_A01116_Y As String = ""
    Public FCODE_A01116_N As String = ""
    Public FCODE_A01116_NN As String = ""

    ''' <summary>
    ''' R1 to R14 and C1 to C5 are fixed numbered slots with no collection behind them. Another line
    ''' needs another field.
    ''' </summary>
    Public R1 As String = ""
    Public R2 As String = ""
    Public R3 As String = ""
    Public R4 As String = ""
    Public R5 As String = ""
    Public R6 As String = ""
    Public R7 As String = ""
    Public R8 As String = ""
    Public R9 As String = ""
    Public R10 As String = ""
    Public R11 As String = ""
    Public R12 As String = ""
    Public R13 As String = ""
    Public R14 As String = ""

    Public C1 As String = ""
    Public C2 As String = ""
    Public C3 As String = ""
    Public C4 As String = ""
    Public C5 As String = ""

    Public FCODE39 As String = ""
    Public FCODE39_1 As String = ""
    Public FP02_NAME As String = ""
    Public FP02_TEL As String = "" '電話/02
    Public FCONT_NAME As String = ""
    Public FBMSBASE_LICLINK_1 As String = ""
End Class
