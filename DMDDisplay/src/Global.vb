''' <summary>
''' Shares the two image buffer numbers that Form1 sets at load and reads on each button click.
''' </summary>
Module [Global]
    Public Const SIZE_OF_IMAGE As Integer = 98304
    Public TIbufnum, CHKRbufnum As Short
End Module
