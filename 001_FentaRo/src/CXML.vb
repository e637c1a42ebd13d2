''' <summary>
''' Loads and saves a DataTable as XML with its schema, and can keep the file encrypted on disk
''' through CCryptography.Rijndael. Saving writes plain XML and then encrypts the file in place.
''' Loading decrypts the file in place, reads it, and encrypts it again, so both sides must use the
''' same key and IV.
''' </summary>
Public Class CXML
    Public Shared Function LoadXML(ByRef DataTablex As DataTable, ByVal FileName As String, Optional ByVal IsEncrypted As Boolean = False, Optional ByVal SavedKeyString As String = "", Optional ByVal SavedIVString As String = "") As Boolean
        Try
            If IsEncrypted = False Then
                DataTablex.ReadXml(FileName)
                Return True
            End If

            ' The key and IV arrive as Base64 and are set on CCryptography.Rijndael, where they
            ' stay set for later calls. An empty string keeps whatever is already set there.
            If SavedKeyString <> "" Then CCryptography.Rijndael.Key = Convert.FromBase64String(SavedKeyString)
            If SavedIVString <> "" Then CCryptography.Rijndael.IV = Convert.FromBase64String(SavedIVString)

            Dim FileContent As String = ""
            FileContent = System.IO.File.ReadAllText(FileName)
            ' The file is decrypted in place so ReadXml can read it from disk, then encrypted
            ' again below, also when ReadXml fails.
            FileContent = CCryptography.Rijndael.Decrypt(FileContent, "", "")
            System.IO.File.WriteAllText(FileName, FileContent)

            Try
                DataTablex.ReadXml(FileName)
            Finally
                FileContent = System.IO.File.ReadAllText(FileName)
                FileContent = CCryptography.Rijndael.Encrypt(FileContent, "", "", "", "")
                System.IO.File.WriteAllText(FileName, FileContent)
            End Try

            Return True
        Catch ex As Exception
            ' Any failure yields False with no message, whereas SaveXML also shows the error.
            Return False
        End Try
    End Function

    Public Shared Function SaveXML(ByVal DataTablex As DataTable, ByVal TableName As String, ByVal FileName As String, Optional ByVal IsEncrypted As Boolean = False, Optional ByVal SavedKeyString As String = "", Optional ByVal SavedIVString As String = "") As Boolean
        Try
            If IsEncrypted = False Then
                ' WriteXml needs a table name. WriteSchema stores the column layout, so ReadXml in
                ' LoadXML can rebuild the table without a predefined schema.
                DataTablex.TableName = TableName
                DataTablex.WriteXml(FileName, XmlWriteMode.WriteSchema)
                Return True
            End If

            If SavedKeyString <> "" Then CCryptography.Rijndael.Key = Convert.FromBase64String(SavedKeyString)
            If SavedIVString <> "" Then CCryptography.Rijndael.IV = Convert.FromBase64String(SavedIVString)

            DataTablex.TableName = TableName
            DataTablex.WriteXml(FileName, XmlWriteMode.WriteSchema)

            Dim FileContent As String = ""
            ' The plain XML just written is read back and replaced by its encrypted form in the
            ' same file.
            FileContent = System.IO.File.ReadAllText(FileName)
            FileContent = CCryptography.Rijndael.Encrypt(FileContent, "", "", "", "")
            System.IO.File.WriteAllText(FileName, FileContent)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
End Class
