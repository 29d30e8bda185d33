Imports Org.BouncyCastle.Crypto.Engines
Imports Org.BouncyCastle.Crypto.Parameters

Namespace GOST
    ''' <summary>
    ''' GOST 28147-89 in ECB mode: the key string's bytes, zero-padded to 32, are the key; the text's
    ''' bytes, zero-padded to whole 8-byte blocks, are encrypted and returned as hex.
    ''' </summary>
    Public Class myg
        Public Function enc(ByVal text As String, ByVal key As String) As String
            Dim k(31) As Byte
            Dim kb As Byte() = System.Text.Encoding.UTF8.GetBytes(key)
            Array.Copy(kb, k, Math.Min(kb.Length, 32))
            Dim tb As Byte() = System.Text.Encoding.UTF8.GetBytes(text)
            Dim data(((tb.Length + 7) \ 8) * 8 - 1) As Byte
            tb.CopyTo(data, 0)
            Dim engine As New Gost28147Engine()
            engine.Init(True, New KeyParameter(k))
            Dim i As Integer
            For i = 0 To data.Length - 1 Step 8
                engine.ProcessBlock(data, i, data, i)
            Next
            Return BitConverter.ToString(data).Replace("-", "")
        End Function
    End Class
End Namespace
