Imports System.Security.Cryptography

''' <summary>
''' Rijndael (AES) encryption of text, with Base64 cipher text. Key and IV are shared: each call
''' takes them as Base64 texts, where a non-empty one replaces the current Key or IV and an empty
''' one keeps it. When none has been set yet, a new random key and IV are made.
''' </summary>
Public Class CCryptography
    Public Class Rijndael
        Public Shared Key As Byte() = Nothing
        Public Shared IV As Byte() = Nothing

        Private Shared Function CreateAlgorithm(ByVal KeyText As String, ByVal IVText As String) As RijndaelManaged
            CreateAlgorithm = New RijndaelManaged
            If KeyText <> "" Then Key = Convert.FromBase64String(KeyText)
            If IVText <> "" Then IV = Convert.FromBase64String(IVText)
            If Key Is Nothing Then Key = CreateAlgorithm.Key
            If IV Is Nothing Then IV = CreateAlgorithm.IV
            CreateAlgorithm.Key = Key
            CreateAlgorithm.IV = IV
        End Function

        ''' <summary>
        ''' SavedKey and SavedIV, where given, take the place of KeyText and IVText.
        ''' </summary>
        Public Shared Function Encrypt(ByVal PlainText As String, ByVal KeyText As String, ByVal IVText As String, ByVal SavedKey As String, ByVal SavedIV As String) As String
            Using Algorithm As RijndaelManaged = CreateAlgorithm(IIf(SavedKey <> "", SavedKey, KeyText), IIf(SavedIV <> "", SavedIV, IVText))
                Dim Data() As Byte = Text.Encoding.UTF8.GetBytes(PlainText)
                Return Convert.ToBase64String(Algorithm.CreateEncryptor().TransformFinalBlock(Data, 0, Data.Length))
            End Using
        End Function

        Public Shared Function Decrypt(ByVal CipherText As String, ByVal KeyText As String, ByVal IVText As String) As String
            Using Algorithm As RijndaelManaged = CreateAlgorithm(KeyText, IVText)
                Dim Data() As Byte = Convert.FromBase64String(CipherText)
                Return Text.Encoding.UTF8.GetString(Algorithm.CreateDecryptor().TransformFinalBlock(Data, 0, Data.Length))
            End Using
        End Function
    End Class
End Class
