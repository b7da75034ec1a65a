''' <summary>
''' StringToByteArray is the default indexer: it ASCII-encodes its argument, keeps the array in
''' _ByteArray and returns it. Dec2Bin builds a binary string by repeated halving, so 6 gives "110",
''' while zero returns Nothing.
''' </summary>
Public Class oTypeConversion
    Private _ByteArray() As Byte

    Default Public Overridable ReadOnly Property StringToByteArray(ByVal sToConvert As String) As Byte()
        Get
            _ByteArray = System.Text.Encoding.ASCII.GetBytes(sToConvert)
            Return _ByteArray
        End Get
    End Property

    Public Shared Function Dec2Bin(ByVal n As Long) As String
        Dim sResult As String = Nothing
        Do While n <> 0
            If n Mod 2 <> 0 Then
                sResult = "1" & sResult
            Else
                sResult = "0" & sResult
            End If
            n = n \ 2
        Loop
        Return sResult
    End Function
End Class
