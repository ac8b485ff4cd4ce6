#Region "Imports"
Imports System.Xml
#End Region

''' <summary>
''' Represents password storage data class object and its properties
''' </summary>
Partial Public Class DataStorage

    Const CultureSeperator As String = "_"

#Region "Partial PasswordStorage Class"
    ''' <summary>
    ''' This class represents the password storage information and its layout
    ''' </summary>
    Partial Public Class PasswordStorage
        ''' <summary>
        ''' The whole storage tree lives in this one document: a Root element whose Row children are
        ''' templates, the Trashcan, folders and data sheets, with FieldData rows nested under
        ''' sheets. Apart from construction it is never reassigned; LoadXML and the XML setter
        ''' refill this same instance through LoadXml, and Field is handed it too. While in memory,
        ''' the Name attribute of each FieldData row whose template field is not a TextBox holds
        ''' ciphertext made by EncryptText.
        ''' </summary>
        Private XMLdoc As XmlDocument
        ''' <summary>
        ''' Cached Root element; AddTemplateRow, AddFolderRow and AddPasswordRow append root-level
        ''' rows to it, so it has to point into XMLdoc's current content, which is why LoadXML
        ''' reselects it after each load.
        ''' </summary>
        Private RootNode As XmlNode
        Private Res As Dorvator.Globalization.Language.Resource
        ''' <summary>
        ''' Captured once at construction, so later changes to the thread culture do not affect it;
        ''' only the default constructor uses it, to give the starter folder a culture-specific
        ''' name.
        ''' </summary>
        Private CurrentCultureName As String
        ''' <summary>
        ''' 32-byte AES-256 key from CreateKey. It is made fresh for every instance, so ciphertext
        ''' in XMLdoc can only be read back by the same instance; that is why Save and the XML
        ''' getter decrypt before handing data out, and LoadXML and the XML setter encrypt on the
        ''' way in.
        ''' </summary>
        Private KeyAsByteArr As Byte()
        ''' <summary>
        ''' Shares XMLdoc and Res with this class; GetFormattedDataSheet relies on it for a sheet's
        ''' field list, field names and field types.
        ''' </summary>
        Public Fields As Field
        ' Default chunk size (i.e., the length of each chunk) for each block to be either encrypted or decrypted
        '(must be a multiple of eight).
        Private Const ChunkedDataSize As Integer = 16

        ''' <summary>
        ''' Builds a fresh storage in a fixed order: key, XML declaration, Root element, the
        ''' Trashcan row and finally one expanded, selected folder at root level, so a new storage
        ''' always starts with exactly one Trashcan and one folder.
        ''' </summary>
        Public Sub New()
            XMLdoc = New XmlDocument
            ' With no resolver, loading never fetches external DTDs or entities; every XmlDocument
            ' in this class is set up the same way.
            XMLdoc.XmlResolver = Nothing
            Res = New Globalization.Language.Resource("Dorvator.Data", "PasswordStorage")
            CurrentCultureName = System.Threading.Thread.CurrentThread.CurrentCulture.Name
            Fields = New Field(XMLdoc, Res)
            Dim XMLDecl As XmlDeclaration
            Dim XMLFileRoot As XmlElement

            ' The key has to exist before any FieldData value is encrypted or decrypted; nothing
            ' needs it yet here, but the file constructor depends on this order because LoadXML
            ' encrypts at once.
            Me.CreateKey()

            ' DocumentElement is still Nothing on an empty document, and InsertBefore with a
            ' Nothing reference node appends, so the declaration becomes the first child and Root
            ' follows it.
            XMLDecl = XMLdoc.CreateXmlDeclaration("1.0", "UTF-16", Nothing)
            XMLFileRoot = XMLdoc.DocumentElement
            XMLdoc.InsertBefore(XMLDecl, XMLFileRoot)

            ' Cached in the field so the Add...Row methods, including the AddFolderRow call below,
            ' can append to it.
            RootNode = XMLdoc.CreateNode(XmlNodeType.Element, "Root", "")
            XMLdoc.AppendChild(RootNode)

            Dim attrNode As XmlNode

            Dim DoFolder As Guid

            ' Create Trashcan folder row
            Dim RowNode As XmlNode
            Dim TrashcanGUID As Guid
            ' Trashcan row: new GUID, RowType 4, icons 4 and 5, collapsed and unselected. It gets
            ' no Name, Created or Modified attributes; the Name getter returns a resource string
            ' for this row type instead.
            TrashcanGUID = Guid.NewGuid
            RowNode = XMLdoc.CreateNode(XmlNodeType.Element, "Row", "")

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "GUID", "")
            attrNode.Value = TrashcanGUID.ToString()
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "RowType", "")
            attrNode.Value = CInt(DataStorage.PasswordStorage.RowType.Trashcan)
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Icon1", "")
            attrNode.Value = 4
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Icon2", "")
            attrNode.Value = 5
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Expanded", "")
            attrNode.Value = 0
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Selected", "")
            attrNode.Value = 0
            RowNode.Attributes.SetNamedItem(attrNode)

            RootNode.AppendChild(RowNode)

            ' Add default folder to file.
            DoFolder = Me.AddFolderRow(Nothing, True, True, 6, 7)
            ' Passing Nothing as the parent GUID gives Guid.Empty, so the folder went under Root.
            ' The first call, with an empty culture, overwrites the base Name; the second adds
            ' Name_<culture>, e.g. Name_en-US, holding the same localized text. If the current
            ' culture name is empty, both calls just set the base Name.
            Me.Name("", DoFolder) = Res.GetString("MyDatabase")
            Me.Name(CurrentCultureName, DoFolder) = Res.GetString("MyDatabase")
        End Sub
        ' Creates a new password storage and sets its root based on a passed filename
        Public Sub New(ByVal FileName As String)
            ' Same setup as the default constructor, but the tree comes from a file instead of
            ' being built; the file is read as plaintext field values, the form Save writes, and
            ' LoadXML encrypts them with this instance's new key.
            XMLdoc = New XmlDocument
            XMLdoc.XmlResolver = Nothing
            Res = New Globalization.Language.Resource("Dorvator.Data", "PasswordStorage")
            CurrentCultureName = System.Threading.Thread.CurrentThread.CurrentCulture.Name
            Fields = New Field(XMLdoc, Res)
            CreateKey()
            Dim FileDoc As XmlDocument
            FileDoc = New XmlDocument
            FileDoc.XmlResolver = Nothing
            ' Loaded into a scratch document so LoadXML can take its OuterXml string; XMLdoc
            ' itself is filled only through LoadXML, which also encrypts and sets RootNode.
            FileDoc.Load(FileName)
            Me.LoadXML(FileDoc.OuterXml)
        End Sub

        ' Saves file by specified filename
        Public Sub Save(ByVal Filename As String)
            ' Works on a decrypted copy so XMLdoc keeps its ciphertext; the written file holds
            ' every field value in plaintext and can therefore be reopened by a new instance with
            ' a different key.
            Dim objXML As XmlDocument = New XmlDocument
            objXML.XmlResolver = Nothing
            objXML.LoadXml(DecryptXML(XMLdoc.OuterXml))
            objXML.Save(Filename)
        End Sub

        ' Loads XML from a string and assigns existing XML Password Storage document
        ' to that specified string
        Public Sub LoadXML(ByRef InXML As String)
            ' InXML is plaintext; encrypting before the load keeps the rule that non-TextBox
            ' FieldData names in XMLdoc are ciphertext. Input without a top-level Root element
            ' leaves RootNode as Nothing, and later Add...Row calls then fail.
            XMLdoc.LoadXml(EncryptXML(InXML))
            RootNode = XMLdoc.SelectSingleNode("/Root")
        End Sub

        ' EncryptXML encrypts the names of the field data rows in the passed XML.
        ' Throughout this function, because we are working with XML
        ' our coding has to be very careful. In order to use XMLnodes
        ' we use Pathing to point the application the the exact
        ' location of the Node. For example /Root/Row.
        Private Function EncryptXML(ByRef InXML As String) As String
            ' Works on a separate copy of the text, so XMLdoc is untouched; the result is the same
            ' XML with the Name of each FieldData row encrypted, unless the row's template field
            ' has Type TextBox (1). Rows at any depth are found, including those under the
            ' Trashcan. DecryptXML applies the reverse step to exactly the same rows.
            Dim EncryptedTextString As String
            Dim XMLCollection As XmlNodeList
            Dim attrNode As XmlNode
            Dim transposeNode As XmlNode
            Dim TransposeDoc As XmlDocument = New XmlDocument
            TransposeDoc.XmlResolver = Nothing
            TransposeDoc.LoadXml(InXML)

            ' RowType.FieldData is 3, so the query reads //Row[@RowType='3'].
            XMLCollection = TransposeDoc.SelectNodes("//Row[@RowType='" & CInt(RowType.FieldData) & "']")

            Dim sGuid As Guid
            Dim Text As String

            For Each transposeNode In XMLCollection
                ' The Guid round trip puts the value in Guid.ToString's lowercase hyphenated form
                ' before it goes into the XPath below; the template field row's GUID attribute has
                ' to be stored in that same form to be found.
                sGuid = New Guid(transposeNode.Attributes.GetNamedItem("TemplateFieldGUID").Value)
                Dim templateNode As XmlNode
                templateNode = TransposeDoc.SelectSingleNode("//Row[@GUID='" & sGuid.ToString & "']")

                ' A FieldData row with no TemplateFieldGUID, or whose template field row is
                ' missing or has no Type attribute, throws here and the whole load fails. TextBox
                ' values stay plaintext; every other type is encrypted.
                If CInt(templateNode.Attributes.GetNamedItem("Type").Value) <> DataStorage.PasswordStorage.FieldType.TextBox Then
                    attrNode = transposeNode.Attributes.GetNamedItem("Name")
                    Text = attrNode.Value
                    attrNode.Value = EncryptText(Text)
                End If
            Next
            EncryptedTextString = TransposeDoc.OuterXml
            Return EncryptedTextString
        End Function

        ' Decrypts the XML
        ' We retrieve an encrypted string from our EncryptXML function and decrypt it.
        Private Function DecryptXML(ByRef InXML As String) As String
            ' Same walk as EncryptXML over a copy of the text, but each selected Name is replaced
            ' by DecryptText's output; Save, Search and the XML getter use it to produce plaintext
            ' views.
            Dim DecryptedTextString As String
            Dim XMLCollection As XmlNodeList
            Dim attrNode As XmlNode
            Dim transposeNode As XmlNode
            Dim TransposeDoc As XmlDocument = New XmlDocument
            TransposeDoc.XmlResolver = Nothing
            TransposeDoc.LoadXml(InXML)

            XMLCollection = TransposeDoc.SelectNodes("//Row[@RowType='" & CInt(RowType.FieldData) & "']")

            Dim sGuid As Guid
            Dim Text As String

            For Each transposeNode In XMLCollection
                sGuid = New Guid(transposeNode.Attributes.GetNamedItem("TemplateFieldGUID").Value)
                Dim templateNode As XmlNode
                templateNode = TransposeDoc.SelectSingleNode("//Row[@GUID='" & sGuid.ToString & "']")

                ' Has to use the same TextBox test as EncryptXML; otherwise an encrypted value
                ' would pass through undecrypted, or a plaintext value would be fed to
                ' DecryptText.
                If CInt(templateNode.Attributes.GetNamedItem("Type").Value) <> DataStorage.PasswordStorage.FieldType.TextBox Then
                    attrNode = transposeNode.Attributes.GetNamedItem("Name")
                    Text = attrNode.Value
                    attrNode.Value = DecryptText(Text)
                End If
            Next
            DecryptedTextString = TransposeDoc.OuterXml
            Return DecryptedTextString
        End Function

        ''' <summary>
        ''' Output is the character count, then the decimal values of the ciphertext bytes, all
        ''' comma separated. Text is taken as UTF-16 bytes (2 per character) and enciphered in
        ''' 16-byte chunks, padded with UTF-16 spaces where short. Example: "abc" is 6 bytes, padded
        ''' to 16, one chunk, giving "3," and 16 numbers; a 10-character text is 20 bytes, giving
        ''' two chunks and 32 numbers. An empty string stays empty, which is why blank new fields
        ''' need no encryption.
        ''' </summary>
        Private Function EncryptText(ByRef InText As String) As String
            ' EncryptText by reading current KeyAsByteArr and encrypting String
            If InText = "" Then
                Return ""
            Else
                Dim Enc As AesLib.AesProvider
                Dim i As Integer
                Dim lenBytes As Integer
                Dim ecbytes As String
                Dim strLen As Integer
                Dim ByteArray As Byte()
                Dim b As Byte
                Dim listart As Integer

                Dim textConverter As System.Text.UnicodeEncoding
                textConverter = New System.Text.UnicodeEncoding()
                listart = 0
                'need at least 16 char to decrypt properly
                Enc = New AesLib.AesProvider(AesLib.AesProvider.KeySize.Aes256bit, KeyAsByteArr)

                ' Texts of 8 or more characters use their bytes as they are; shorter ones are
                ' first padded to exactly one 16-byte chunk.
                If textConverter.GetBytes(InText).Length >= ChunkedDataSize Then
                    ByteArray = textConverter.GetBytes(InText)
                Else
                    ByteArray = Array.CreateInstance(GetType(Byte), ChunkedDataSize)
                    Dim cb As Byte() = New Byte(1) {}

                    ' Set default string value before adding the result of the encrypted text property
                    For i = 0 To ChunkedDataSize - 1 Step 2
                        ' Each character has to be added on increments of 2 as there are two bytes for every one character
                        cb = textConverter.GetBytes(" ")
                        ' A UTF-16 space is two bytes, so the pair is written at each even index;
                        ' 8 pairs fill the 16 bytes.
                        ByteArray(i) = cb(0)
                        ByteArray(i + 1) = cb(1)
                    Next
                    ' The text's bytes then overwrite the front of the padded buffer, e.g. "abc"
                    ' fills bytes 0 to 5 and spaces remain in bytes 6 to 15.
                    Array.Copy(textConverter.GetBytes(InText), ByteArray, textConverter.GetBytes(InText).Length)
                End If

                ' The prefix counts characters, not bytes; DecryptText trims its result to that
                ' many characters.
                ecbytes = InText.Length.ToString + ","
                lenBytes = ByteArray.Length
                ' Each pass enciphers one chunk while listart and lenBytes move in step, e.g. 20
                ' bytes give a 16-byte pass followed by a 4-byte pass.
                Do While lenBytes > 0
                    If lenBytes >= ChunkedDataSize Then
                        strLen = ChunkedDataSize
                    Else
                        strLen = lenBytes
                    End If
                    Dim InStr As Byte()
                    ' New buffers each pass, so nothing from the previous chunk remains; InStr
                    ' receives the ciphertext and es holds the plaintext chunk.
                    InStr = Array.CreateInstance(GetType(Byte), ChunkedDataSize)
                    Dim es As Byte()
                    es = Array.CreateInstance(GetType(Byte), ChunkedDataSize)

                    'last piece of encrypt text is padded out incase it is less then 16 bytes
                    If strLen < ChunkedDataSize Then
                        ' For a short final chunk, the whole buffer is preset to UTF-16 spaces
                        ' before the remaining bytes are copied over its start; byte counts are
                        ' always even, so the spaces stay aligned to character boundaries.
                        Dim temp As Byte() = New Byte(1) {}
                        For i = 0 To ChunkedDataSize - 1 Step 2
                            ' For each individual character we add two bytes 
                            ' To the final string
                            temp = textConverter.GetBytes(" ")
                            es(i) = temp(0)
                            es(i + 1) = temp(1)
                        Next
                    End If
                    Array.Copy(ByteArray, listart, es, 0, strLen)
                    ' Every pass writes 16 output bytes whatever strLen was, so the number of
                    ' cipher values is always a multiple of 16.
                    Enc.Encipher(es, InStr)
                    For Each b In InStr
                        ' Each byte is written as a decimal number from 0 to 255 followed by a
                        ' comma.
                        ecbytes &= b.ToString + ","
                    Next
                    listart += strLen
                    lenBytes -= strLen
                Loop
                'get rid of last ","
                ecbytes = ecbytes.Substring(0, ecbytes.Length - 1)
                Return ecbytes
            End If
        End Function
        ''' <summary>
        ''' Reverses EncryptText: the first comma-separated value is the character count, the rest
        ''' are cipher bytes, taken 16 at a time, deciphered and decoded as UTF-16, 8 characters per
        ''' chunk. The joined text still carries padding spaces, so it is cut to the stored count.
        ''' Example: "3" plus 16 numbers gives one chunk decoding to "abc" and five spaces, trimmed
        ''' to "abc". A plaintext value such as "hello" has no commas, skips the loop and throws at
        ''' CInt.
        ''' </summary>
        Private Function DecryptText(ByRef InText As String) As String
            ' DecryptText by reading current KeyAsByteArr and decrypting String
            If InText = "" Then
                Return ""
            Else
                ' DecryptText by reading current KeyAsByteArr and decrypting String
                Dim Dec As AesLib.AesProvider
                Dim lenBytes As Integer
                Dim tempText As String
                Dim strLen As Integer
                Dim textConverter As System.Text.UnicodeEncoding
                textConverter = New System.Text.UnicodeEncoding()

                Dim strs As String()
                strs = InText.Split(","c)
                Dim outStr As Byte()
                Dim outStr1 As Byte()
                Dim indexid As Integer
                Dim j As Integer
                tempText = ""
                'need at least 16 char to decrypt properly
                Dec = New AesLib.AesProvider(AesLib.AesProvider.KeySize.Aes256bit, KeyAsByteArr)

                ' Everything after the count is cipher bytes, so a count plus 32 numbers gives
                ' lenBytes 32 and two passes; indexid starts at 1 to skip the count.
                lenBytes = strs.Length - 1
                indexid = 1

                Do While lenBytes > 0
                    If lenBytes >= ChunkedDataSize Then
                        strLen = ChunkedDataSize
                    Else
                        strLen = lenBytes
                    End If
                    ' Fresh zeroed buffers each pass; a trailing group shorter than 16 would stay
                    ' zero-filled, but EncryptText always writes whole groups of 16.
                    outStr = Array.CreateInstance(GetType(Byte), ChunkedDataSize)
                    outStr1 = Array.CreateInstance(GetType(Byte), ChunkedDataSize)
                    For j = 0 To strLen - 1
                        outStr1(j) = CByte(strs(indexid + j))
                    Next

                    Dec.Decipher(outStr1, outStr)
                    ' 16 bytes decode to 8 UTF-16 characters, padding included.
                    tempText &= textConverter.GetString(outStr)
                    indexid += strLen
                    lenBytes -= strLen
                Loop
                ' Cuts off the padding; the count was written in characters, which matches the
                ' UTF-16 decoding here.
                tempText = tempText.Substring(0, CInt(strs(0)))
                Return tempText
            End If
        End Function

        ''' <summary>
        ''' The key is the SHA-256 hash of a random GUID's text, so it is 32 bytes as AES-256 needs
        ''' and differs for every instance; it is held only in KeyAsByteArr.
        ''' </summary>
        Private Sub CreateKey()
            Dim Key As Guid
            Key = Guid.NewGuid()
            KeyAsByteArr = Create256BitHash(Key.ToString())
        End Sub

        ' Creates and returns a byte array based on the passed string parameter
        Private Function Create256BitHash(ByVal InString As String) As Byte()
            Dim TextString As Byte()
            Dim Conv As System.Text.UnicodeEncoding
            Dim Sha256 As System.Security.Cryptography.SHA256Managed
            Dim ha As Byte()

            Conv = New System.Text.UnicodeEncoding()

            TextString = Conv.GetBytes(InString)
            Sha256 = New System.Security.Cryptography.SHA256Managed()
            ha = Sha256.ComputeHash(TextString)
            Return ha
        End Function

#Region "PasswordStorage's Properties"

        ' Properties
        Public ReadOnly Property Root() As XmlNode
            Get
                ' Reads Root from the document afresh on each call instead of returning the cached
                ' RootNode field.
                Return XMLdoc.SelectSingleNode("/Root")
            End Get
        End Property
        Public ReadOnly Property TrashcanGUID() As Guid
            Get
                ' Looks only at direct children of Root with RowType 4 (a numeric comparison, no
                ' quotes); throws if there is no Trashcan row.
                Return New Guid(XMLdoc.SelectSingleNode("/Root/Row[@RowType=" & CInt(RowType.Trashcan) & "]").Attributes.GetNamedItem("GUID").Value)
            End Get
        End Property

        Public ReadOnly Property TrashcanNode() As XmlNode
            Get
                ' Same query as TrashcanGUID; DeleteNode moves removed rows here. Returns Nothing
                ' when there is no Trashcan row.
                Return XMLdoc.SelectSingleNode("/Root/Row[@RowType=" & CInt(RowType.Trashcan) & "]")
            End Get
        End Property

        ' Specifies the flag for expanding or collapsing folder rows in the treeview
        Default Public Property Expanded(ByVal FolderGUID As Guid) As Boolean
            Get
                ' Default property, so indexing the storage by a GUID alone reads or writes this
                ' flag. Stored as "1" or "0"; only Folder and Trashcan rows carry it, so other row
                ' types or an unknown GUID throw.
                Return (CInt(GetRowNode(FolderGUID).Attributes.GetNamedItem("Expanded").Value) = 1)
            End Get
            Set(ByVal Value As Boolean)
                GetRowNode(FolderGUID).Attributes.GetNamedItem("Expanded").Value = IIf(Value, "1", "0")
            End Set
        End Property

        ' Specifies the flag for selecting a specified row
        Public Property Selected(ByVal RowGUID As Guid) As Boolean
            Get
                ' The getter throws for an unknown GUID or a row without Selected, such as
                ' templates and field rows, while the setter does nothing when the GUID is not
                ' found.
                Return (CInt(GetRowNode(RowGUID).Attributes.GetNamedItem("Selected").Value) = 1)
            End Get
            Set(ByVal Value As Boolean)
                If GetRowNode(RowGUID) IsNot Nothing Then
                    GetRowNode(RowGUID).Attributes.GetNamedItem("Selected").Value = IIf(Value, "1", "0")
                End If
            End Set
        End Property

        ' Adds a new template
        Public Function AddTemplate(ByVal FileName As String) As Guid
            ' Imports the first template row directly under the file's Root, deep, with its field
            ' rows. ImportNode only makes a copy owned by XMLdoc; it is attached under Root only
            ' if no row with its GUID exists yet. The GUID is returned either way, so importing
            ' the same template twice leaves one copy and yields the same GUID.
            Dim XMLImportDocument As XmlDocument
            XMLImportDocument = New XmlDocument
            XMLImportDocument.XmlResolver = Nothing

            XMLImportDocument.Load(FileName)
            Dim ImportNode As XmlNode
            ImportNode = XMLdoc.ImportNode(XMLImportDocument.SelectSingleNode("/Root/Row[@RowType='" & CInt(RowType.Template) & "']"), True)
            Dim RowGUID As Guid
            RowGUID = New Guid(ImportNode.Attributes.GetNamedItem("GUID").Value)

            If GetRowType(RowGUID) = RowType.Unknown Then
                XMLdoc.SelectSingleNode("/Root").AppendChild(ImportNode)
            End If
            Return RowGUID
        End Function

        ' Returns a string that contains a formatted datasheet based on the passed
        ' datasheet rowguid
        Public Function GetFormattedDataSheet(ByVal Culturename As String, ByVal RowGUID As Guid) As String
            ' Builds plain text for a data sheet: for each field, its template name in the given
            ' culture, a colon and a line break, then the value and a blank line. Example: a
            ' Password field named Login holding abc yields "Login:", a line break, "abc" and two
            ' line breaks; an empty field shows the Empty resource text in angle brackets instead.
            Dim FieldNode As XmlNode
            GetFormattedDataSheet = ""

            For Each FieldNode In Fields.AllFields(RowGUID)
                Dim FieldRowGuid As New Guid(FieldNode.Attributes.GetNamedItem("GUID").Value)
                Dim FDataSheetGUID As Guid = FieldRowGuid
                ' The field row's TemplateFieldGUID links it to the template field whose name and
                ' type decide how it is printed.
                Dim TemplateFieldGUID As Guid = Me.TemplateFieldGUID(FDataSheetGUID)

                GetFormattedDataSheet = GetFormattedDataSheet & Fields.GetFieldName(TemplateFieldGUID, Culturename) & ":" & vbNewLine

                Select Case Fields.GetFieldType(TemplateFieldGUID)
                    Case FieldType.TextBox
                        Dim DataText As String
                        Dim aRichTextBox As System.Windows.Forms.RichTextBox
                        ' TextBox values are RTF; a temporary RichTextBox turns them into plain
                        ' text and is disposed right after.
                        DataText = Me.Name(Culturename, FDataSheetGUID)

                        If DataText.Length > 0 Then
                            aRichTextBox = New System.Windows.Forms.RichTextBox
                            aRichTextBox.Rtf = DataText
                            GetFormattedDataSheet = GetFormattedDataSheet & aRichTextBox.Text
                            aRichTextBox.Dispose()
                        Else
                            GetFormattedDataSheet = GetFormattedDataSheet & "<" & Res.GetString("Empty") & ">"
                        End If
                        GetFormattedDataSheet = GetFormattedDataSheet & vbNewLine & vbNewLine
                    Case FieldType.Checkbox
                        ' A checkbox counts as on only for "1"; any other value, empty included,
                        ' prints the NoOrOff text.
                        If Me.Name(Culturename, FDataSheetGUID) = "1" Then
                            GetFormattedDataSheet = GetFormattedDataSheet & Res.GetString("YesOrOn")
                        Else
                            GetFormattedDataSheet = GetFormattedDataSheet & Res.GetString("NoOrOff")
                        End If
                        GetFormattedDataSheet = GetFormattedDataSheet & vbNewLine & vbNewLine
                    Case Else
                        Dim FieldDataValue As String
                        ' Other types go through Name, which decrypts them; the culture is passed
                        ' empty, but Name ignores the culture for field data rows anyway.
                        FieldDataValue = Me.Name("", FDataSheetGUID)
                        If FieldDataValue.Length > 0 Then
                            GetFormattedDataSheet = GetFormattedDataSheet & FieldDataValue
                        Else
                            GetFormattedDataSheet = GetFormattedDataSheet & "<" & Res.GetString("Empty") & ">"
                        End If
                        GetFormattedDataSheet = GetFormattedDataSheet & vbNewLine & vbNewLine
                End Select
            Next

        End Function

        Public Property TemplateGUID(ByVal RowGUID As Guid) As Guid
            Get
                ' On DataSheet rows this names the template the sheet was made from, as set by
                ' AddPasswordRow; throws if the row or the attribute is missing.
                Return New Guid(GetRowNode(RowGUID).Attributes.GetNamedItem("TemplateGUID").Value)
            End Get
            Set(ByVal Value As Guid)
                GetRowNode(RowGUID).Attributes.GetNamedItem("TemplateGUID").Value = Value.ToString
            End Set
        End Property

        Public Property FieldGUID(ByVal RowGUID As Guid) As Guid
            Get
                ' None of the Add...Row methods writes FieldGUID, so it exists only when loaded
                ' XML or other code supplies it; otherwise both accessors throw.
                Return New Guid(GetRowNode(RowGUID).Attributes.GetNamedItem("FieldGUID").Value)
            End Get
            Set(ByVal Value As Guid)
                GetRowNode(RowGUID).Attributes.GetNamedItem("FieldGUID").Value = Value.ToString
            End Set
        End Property

        Public Property FieldName(ByVal RowGUID As Guid) As String
            Get
                ' None of the Add...Row methods writes FieldName either; both accessors throw when
                ' it is absent.
                Return GetRowNode(RowGUID).Attributes.GetNamedItem("FieldName").Value
            End Get
            Set(ByVal Value As String)
                GetRowNode(RowGUID).Attributes.GetNamedItem("FieldName").Value = Value
            End Set
        End Property

        ' If the RowGUID is a FieldData row and not a Template row, then use this
        ' property to get and set the type property for the row
        Public Property Type(ByVal RowGUID As Guid) As FieldType
            Get
                ' Stored as the enum's integer, e.g. "1" is TextBox. EncryptXML and Name read this
                ' on template field rows to decide encryption, and changing it does not convert
                ' values already stored under the old type.
                Return CInt(GetRowNode(RowGUID).Attributes.GetNamedItem("Type").Value)
            End Get
            Set(ByVal Value As FieldType)
                GetRowNode(RowGUID).Attributes.GetNamedItem("Type").Value = CInt(Value)
            End Set
        End Property

        Public ReadOnly Property AllFolders() As XmlNodeList
            Get
                ' Only folders that are direct children of Root; nested folders are not included.
                Return XMLdoc.SelectNodes("/Root/Row[@RowType=" & CInt(RowType.Folder) & "]")
            End Get
        End Property

        ''' <summary>
        ''' Copies/Pastes a node by creating a duplicate of the SourceRowNode
        ''' and either appends/inserts that node into the DestinationRowNode.
        ''' </summary>
        ''' <param name="DestinationRowNode">The RowNode into which the pasted node will be appended (if a folder row) or inserted (if a data sheet)</param>
        ''' <param name="SourceRowNode">The RowNode to clone and either append or insert into the destination node</param>
        ''' <param name="OutRootXMLNode">Returns the XML node for the pasted node (does not actually paste the node)</param>
        ''' <param name="OutType">Returns the type of node that was pasted</param>
        Public Sub PasteNode(ByRef DestinationRowNode As XmlNode, ByRef SourceRowNode As System.Xml.XmlNode, ByRef OutRootXMLNode As XmlNode, ByRef OutType As RowType)
            Dim i As Integer
            ' This local RootNode hides the field of the same name for the rest of the method. It
            ' is a deep clone, so the source stays in place; the source needs Created, Modified
            ' and Name attributes or the method throws.
            Dim RootNode As XmlNode = SourceRowNode.Clone()
            ' The date of this copy is actually newer than the original. Timestamps should reflect this.
            RootNode.Attributes.GetNamedItem("Created").Value = Utilities.Date.Now
            RootNode.Attributes.GetNamedItem("Modified").Value = Utilities.Date.Now
            ' A detached wrapper element; the clone sits in it while being renamed and given new
            ' GUIDs, and the wrapper is what the caller receives.
            OutRootXMLNode = XMLdoc.CreateNode(XmlNodeType.Element, "Row", "")
            OutRootXMLNode.AppendChild(RootNode)
            ' OutType receives the destination's type, which decides placement: inside a Folder or
            ' Trashcan, or beside the destination under its parent for any other row type.
            OutType = CInt(DestinationRowNode.Attributes.GetNamedItem("RowType").Value)

            Dim InsertCollection As System.Xml.XmlNodeList
            If OutType = RowType.Folder Or _
                OutType = RowType.Trashcan Then
                InsertCollection = DestinationRowNode.ChildNodes
            Else
                InsertCollection = DestinationRowNode.ParentNode.ChildNodes
            End If

            Dim BaseName As String
            Dim NewName As String
            Dim nodechild As System.Xml.XmlNode
            Dim NewGUID As Guid
            Dim CopyNumber As Integer = 1

            'Creates a proper name for the copied object
            BaseName = RootNode.Attributes.GetNamedItem("Name").Value
            ' Example, with the resource texts: pasting "Mail" where "Mail" already exists gives
            ' the CopyOf text plus " Mail"; if that exists too, "Copy (2) Of Mail", then "Copy (3)
            ' Of Mail". After each rename the scan restarts so the new name is checked against
            ' every sibling again; only the base Name attribute is compared.
            NewName = BaseName
            Dim bFinished As Boolean
            Do
                bFinished = True
                For i = 0 To InsertCollection.Count - 1
                    If InsertCollection.Item(i).Attributes.GetNamedItem("Name") IsNot Nothing AndAlso InsertCollection.Item(i).Attributes.GetNamedItem("Name").Value = NewName Then
                        bFinished = False
                        If CopyNumber = 1 Then
                            NewName = Res.GetString("CopyOf") & " " & BaseName
                        Else
                            NewName = Res.GetString("Copy") & " (" & _
            CopyNumber.ToString & ") " & Res.GetString("Of") & " " & BaseName
                        End If
                        ' Clean up memory and break loop
                        CopyNumber = CopyNumber + 1
                        Exit For
                    End If
                Next
            Loop Until bFinished
            RootNode.Attributes.GetNamedItem("Name").Value = NewName

            Dim SubNodeCollection As XmlNodeList
            ' Every element the query returns gets a new GUID, so the copy cannot be mistaken for
            ' its source in GUID lookups, which take the first match in document order; copied
            ' DataSheet rows also get fresh timestamps.
            SubNodeCollection = OutRootXMLNode.SelectNodes("//*")
            For i = 0 To SubNodeCollection.Count - 1
                NewGUID = Guid.NewGuid()
                nodechild = SubNodeCollection.Item(i)
                nodechild.Attributes.GetNamedItem("GUID").Value = NewGUID.ToString
                If CInt(nodechild.Attributes.GetNamedItem("RowType").Value) = RowType.DataSheet Then
                    nodechild.Attributes.GetNamedItem("Created").Value = Utilities.Date.Now
                    nodechild.Attributes.GetNamedItem("Modified").Value = Utilities.Date.Now
                End If
                nodechild = Nothing
            Next

            If OutType = RowType.Folder Or _
                OutType = RowType.Trashcan Then
                ' AppendChild moves the clone out of the wrapper into the document.
                DestinationRowNode.AppendChild(RootNode)
            Else
                DestinationRowNode.ParentNode.AppendChild(RootNode)
            End If
            ' The wrapper then gets a further clone with the same new GUIDs, so edits made through
            ' OutRootXMLNode do not reach the document.
            OutRootXMLNode.AppendChild(RootNode.Clone())

        End Sub
        ' Deletes a row node
        Public Function DeleteNode(ByVal RowGUID As Guid, ByVal ReallyDelete As Boolean) As Boolean
            ' The clone is taken before removal and keeps the same GUIDs, so a row moved to the
            ' Trashcan is still found by its GUID. Returns True when the row was removed, False
            ' for the Trashcan itself or a row without a parent; an unknown GUID throws at Clone.
            ' With ReallyDelete False, deleting a row already in the Trashcan moves it to the
            ' Trashcan's end.
            Dim DeletionNode As XmlNode = GetRowNode(RowGUID)
            Dim DeleteClone As XmlNode = DeletionNode.Clone()
            DeleteNode = False
            'Check to see if the trash can is being deleted
            If Me.TrashcanGUID.Equals(RowGUID) = False Then
                'Check to see if a parent node exists
                If DeletionNode.ParentNode IsNot Nothing Then
                    DeletionNode.ParentNode.RemoveChild(DeletionNode)
                    If ReallyDelete = False Then
                        Me.TrashcanNode.AppendChild(DeleteClone)
                    End If
                    Return True
                End If
            End If
        End Function

        Public Function GetFieldGuidFromTemplateFieldGuid(ByVal PasswordGUID As Guid, ByVal TemplateFieldGUID As Guid) As Guid
            ' Finds a data sheet's own field row for a template field: a direct child of the sheet
            ' whose TemplateFieldGUID matches; throws when the sheet or the field row is absent.
            Return New Guid(XMLdoc.SelectSingleNode("//Row[@GUID='" & PasswordGUID.ToString & "']" & "/Row[@TemplateFieldGUID='" & TemplateFieldGUID.ToString & "']").Attributes.GetNamedItem("GUID").Value)
        End Function

        ' Searches for a specified text within the document
        ' Returns one of three possible values. 1. If it is the last
        ' instance of a searched name value, it returns the root guid.
        ' 2. If It is a match, it returns the node guid
        ' 3. If there are no matches, it returns an empty GUID
        Public Function Search(ByVal InStartGUID As Guid, ByVal SearchText As String, ByVal Culturename As String) As Guid
            ' Walks matches in document order and returns the next one after the start row, or the
            ' first overall when the start GUID is Guid.Empty. Matching uses XPath contains(),
            ' which is case-sensitive, on the Name and Name_<culture> of Folder, FieldData and
            ' DataSheet rows. Returns Guid.Empty when the start GUID is unknown, when nothing
            ' matches, or when no match follows the start; it does not wrap around.
            Dim RowType As RowType = GetRowType(InStartGUID)
            Dim StartGUID As Guid
            ' Check to see if RowGUID exists
            If InStartGUID.Equals(Nothing) = False Then
                ' Protect the startGUID text from datasheet values
                If RowType = DataStorage.PasswordStorage.RowType.Unknown Then
                    Search = Nothing
                    Exit Function
                End If
                ' Template, field template and field data rows start from their parent instead,
                ' e.g. a found field row restarts from its data sheet, so the next search moves on
                ' past that sheet.
                If RowType = DataStorage.PasswordStorage.RowType.DataSheet Or _
                   RowType = DataStorage.PasswordStorage.RowType.Trashcan Or _
                   RowType = DataStorage.PasswordStorage.RowType.Folder Then
                    ' Search is being made from a template type of row
                    ' and not the data sheet itself
                    StartGUID = InStartGUID
                Else
                    ' Search is being made for a data sheet itself.
                    ' Get the data sheet GUID here for specified row
                    StartGUID = Parent(InStartGUID)
                End If
            Else
                ' Set the valye to root if startGUID is nothing
                StartGUID = InStartGUID
            End If
            Dim storagedoc As New XmlDocument
            storagedoc.XmlResolver = Nothing
            ' Searching a decrypted copy lets contains() compare against the plaintext of
            ' encrypted fields; TextBox values are matched as stored.
            storagedoc.LoadXml(DecryptXML(XMLdoc.OuterXml))
            ' The @GUID clause pulls the start row into the results even when it does not match,
            ' so its place in document order is known; Culturename goes straight into the
            ' attribute name, while SearchText is quoted by XPathLiteral.
            Dim collection As XmlNodeList = storagedoc.SelectNodes("//Row[((contains(@Name," & XPathLiteral(SearchText) & _
                                                            ") or contains(@Name_" & Culturename & "," & _
                                                            XPathLiteral(SearchText) & ")) and (@RowType='" & _
                                                            CInt(DataStorage.PasswordStorage.RowType.Folder) _
                                                            & "' or @RowType='" & _
                                                            CInt(DataStorage.PasswordStorage.RowType.FieldData) & _
                                                            "' or @RowType='" & _
                                                            CInt(DataStorage.PasswordStorage.RowType.DataSheet) & _
                                                            "')) or @GUID='" & StartGUID.ToString & "']")
            Dim FoundStartGUID As Boolean
            ' With a start row, a single result can only be the start row itself, so nothing
            ' follows it.
            If collection.Count = 0 Or (collection.Count = 1 And Not StartGUID.Equals(Nothing)) Then
                Search = Nothing
            Else
                Dim i As Integer = 0
                If StartGUID.Equals(Nothing) = False Then
                    FoundStartGUID = False
                    ' Results before the start row are passed over until the start row is seen.
                    For i = 0 To collection.Count - 1
                        If StartGUID.Equals(New Guid(collection.Item(i).Attributes.GetNamedItem("GUID").Value)) Then
                            FoundStartGUID = True
                        ElseIf FoundStartGUID = True Then
                            ' Types come from GetRowType on XMLdoc; the decrypted copy keeps the
                            ' same GUIDs, so the lookup finds the same row. Field rows inside the
                            ' start sheet are skipped.
                            Dim FoundGUID As New Guid(collection.Item(i).Attributes.GetNamedItem("GUID").Value)
                            Select Case GetRowType(FoundGUID)
                                Case RowType.DataSheet
                                    Return FoundGUID
                                Case RowType.Trashcan
                                    Return FoundGUID
                                Case RowType.Folder
                                    Return FoundGUID
                                Case RowType.Unknown
                                    Return FoundGUID
                                Case Else
                                    ' Subsequent item must not have the same parent node as the startGUID node
                                    ' Although it could be a direct child note of the startGUID
                                    If StartGUID.Equals(Parent(FoundGUID)) = False Then
                                        ' A new and unique match is found
                                        Return FoundGUID
                                    End If
                            End Select
                        End If
                    Next
                Else
                    ' Return the first guid found
                    Return New Guid(collection.Item(0).Attributes.GetNamedItem("GUID").Value)
                End If
            End If
        End Function


        ' Builds an XPath string literal for the passed text
        Private Function XPathLiteral(ByVal Value As String) As String
            ' XPath 1.0 strings have no escapes, so: no apostrophe gives single quotes; an
            ' apostrophe but no double quote gives double quotes, e.g. "O'Brien"; both give concat
            ' with each apostrophe as its own double-quoted piece, e.g. a'b"c becomes concat('a',
            ' "'", 'b"c').
            If Not Value.Contains("'") Then Return "'" & Value & "'"
            If Not Value.Contains("""") Then Return """" & Value & """"
            Return "concat('" & Value.Replace("'", "', ""'"", '") & "')"
        End Function

        Public Function GetRowNode(ByVal RowGUID As Guid) As XmlNode
            ' Searches the whole tree and returns the first row in document order with this GUID,
            ' or Nothing; stored GUIDs not in Guid.ToString's lowercase hyphenated form are not
            ' found.
            Return XMLdoc.SelectSingleNode("//Row[@GUID='" & RowGUID.ToString & "']")
        End Function

        ' Return an Enum based of Guid type
        Public Function GetRowType(ByVal RowGUID As Guid) As RowType
            ' A missing row yields RowType.Unknown instead of an exception, which AddTemplate and
            ' Search use as an existence test; a row without a RowType attribute throws.
            Dim RowNode As XmlNode = XMLdoc.SelectSingleNode("//Row[@GUID='" & RowGUID.ToString & "']")

            If RowNode IsNot Nothing Then
                GetRowType = CInt(RowNode.Attributes.GetNamedItem("RowType").Value)
            Else
                GetRowType = RowType.Unknown
            End If
        End Function

        ' Add a blank template row to the storagedocument
        Public Function AddTemplateRow() As Guid
            ' Blank template: new GUID, empty name, description and password type, icons 2 and 3,
            ' the current time as creation time and the current user as author.
            Return AddTemplateRow(Guid.NewGuid, "", "", "", 2, 3, Now, Environment.UserName)
        End Function

        ' Add a template row to the storagedocument
        Public Function AddTemplateRow(ByVal TemplateGUID As Guid, _
                                    ByVal TemplateName As String, _
                                    ByVal TemplateDescription As String, _
                                    ByVal TemplatePasswordType As String, _
                                    ByVal TemplateIcon1 As Integer, _
                                    ByVal TemplateIcon2 As Integer, _
                                    ByVal TemplateCreationDate As DateTime, _
                                    ByVal TemplateAuthor As String) As Guid
            ' Builds a root-level Template row (RowType 0, Version "1.0") with no field rows. The
            ' GUID is not checked against existing rows; with a duplicate, GUID lookups return
            ' whichever row comes first in document order.
            Dim RowNode As XmlNode = XMLdoc.CreateNode(XmlNodeType.Element, "Row", "")
            Dim attrNode As XmlNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "GUID", "")

            attrNode.Value = TemplateGUID.ToString()
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "RowType", "")
            attrNode.Value = RowType.Template
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Version", "")
            attrNode.Value = "1.0"
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Name", "")
            attrNode.Value = TemplateName
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Description", "")
            attrNode.Value = TemplateDescription
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "PasswordType", "")
            attrNode.Value = TemplatePasswordType
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Icon1", "")
            attrNode.Value = TemplateIcon1.ToString
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Icon2", "")
            attrNode.Value = TemplateIcon2.ToString
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "ShortcutMacro", "")
            attrNode.Value = ""
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Created", "")
            ' Created comes from the argument through ConvertToStandard, while Modified takes
            ' Utilities.Date.Now, so the two can differ.
            attrNode.Value = Dorvator.Utilities.Date.ConvertToStandard(TemplateCreationDate)
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Modified", "")
            attrNode.Value = Dorvator.Utilities.Date.Now
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Author", "")
            attrNode.Value = TemplateAuthor
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "LastModifiedBy", "")
            attrNode.Value = System.Environment.UserName
            RowNode.Attributes.SetNamedItem(attrNode)

            RootNode.AppendChild(RowNode)
            AddTemplateRow = TemplateGUID
        End Function

        Public Sub AddTemplateRow(ByVal TemplateRowXMLNode As XmlNode)
            ' Appended as given, with no check of its type or GUID; the node has to belong to
            ' XMLdoc, created by it or imported into it, or AppendChild throws.
            RootNode.AppendChild(TemplateRowXMLNode)
        End Sub

        ''' <summary>
        ''' A ParentRowGUID equal to Guid.Empty puts the folder under Root; otherwise it goes under
        ''' the row with that GUID whatever its type, and an unknown GUID throws. The name starts as
        ''' the NewFolder resource text, and the new GUID is returned.
        ''' </summary>
        Public Function AddFolderRow(ByRef ParentRowGUID As Guid, ByVal Expanded As Boolean, ByVal Selected As Boolean, ByVal icon1 As Integer, ByVal icon2 As Integer) As Guid
            Dim FolderGUID As Guid
            Dim attrNode As XmlNode
            Dim RowNode As XmlNode

            FolderGUID = Guid.NewGuid

            ' Create new row node
            RowNode = XMLdoc.CreateNode(XmlNodeType.Element, "Row", "")

            ' Create GUID for folder row
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "GUID", "")
            attrNode.Value = FolderGUID.ToString()
            RowNode.Attributes.SetNamedItem(attrNode)

            ' Create Row Type of Folder
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "RowType", "")
            attrNode.Value = CInt(RowType.Folder)
            RowNode.Attributes.SetNamedItem(attrNode)

            ' Create display state (collapsed/expanded) for folder row
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Expanded", "")
            attrNode.Value = IIf(Expanded, "1", "0")
            RowNode.Attributes.SetNamedItem(attrNode)

            ' Create Visual state (selected or unselected) for folder row
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Selected", "")
            attrNode.Value = IIf(Selected, "1", "0")
            RowNode.Attributes.SetNamedItem(attrNode)

            ' Create icon1 and icon2 nodes
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Icon1", "")
            attrNode.Value = icon1.ToString
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Icon2", "")
            attrNode.Value = icon2.ToString
            RowNode.Attributes.SetNamedItem(attrNode)

            ' Create Folder Name for folder row
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Name", "")
            attrNode.Value = Res.GetString("NewFolder")
            RowNode.Attributes.SetNamedItem(attrNode)

            ' Created date for folder row
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Created", "")
            attrNode.Value = Utilities.Date.Now
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Modified", "")
            attrNode.Value = Utilities.Date.Now
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Author", "")
            attrNode.Value = Environment.UserName
            RowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "LastModifiedBy", "")
            attrNode.Value = Environment.UserName
            RowNode.Attributes.SetNamedItem(attrNode)

            ' Equals(Nothing) compares with Guid.Empty here.
            If ParentRowGUID.Equals(Nothing) Then
                RootNode.AppendChild(RowNode)
            Else
                Me.GetRowNode(ParentRowGUID).AppendChild(RowNode)
            End If
            AddFolderRow = FolderGUID
        End Function

        ' Adds data sheet to a folder or null parent value treats it like root
        Public Function AddPasswordRow(ByVal PasswordName As String, ByVal TemplateGUID As Guid, ByVal Selected As Boolean, ByRef ParentNode As XmlNode) As Guid
            ' Creates a DataSheet row plus one FieldData row for each field row of the template,
            ' each with an empty Name and a TemplateFieldGUID pointing at its template field. A
            ' Nothing parent puts the sheet under Root; a parent that is not a Folder or Trashcan
            ' makes it return Guid.Empty without adding anything.
            Dim PasswordGUID As Guid
            Dim ParentGUID As Guid
            Dim attrNode As XmlNode
            Dim PasswordRowNode As XmlNode
            Dim newFieldNode As XmlElement
            Dim newFieldRow As XmlNode
            Dim FieldRowGUID As Guid

            PasswordGUID = Nothing

            If ParentNode IsNot Nothing Then
                ParentGUID = New Guid(ParentNode.Attributes.GetNamedItem("GUID").Value)
                Select Case GetRowType(ParentGUID)
                    Case DataStorage.PasswordStorage.RowType.Folder, DataStorage.PasswordStorage.RowType.Trashcan
                        ' Do nothing
                    Case Else
                        ' Exit function
                        Return PasswordGUID
                End Select
            End If

            ' Create GUIDs of new node
            PasswordGUID = Guid.NewGuid

            ' Create new row node
            PasswordRowNode = XMLdoc.CreateNode(XmlNodeType.Element, "Row", "")

            ' Create GUID for folder row
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "GUID", "")
            attrNode.Value = PasswordGUID.ToString()
            PasswordRowNode.Attributes.SetNamedItem(attrNode)

            ' Create Row Type of Folder
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "RowType", "")
            attrNode.Value = CInt(RowType.DataSheet)
            PasswordRowNode.Attributes.SetNamedItem(attrNode)

            ' Set template id node
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "TemplateGUID", "")
            attrNode.Value = TemplateGUID.ToString()
            PasswordRowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Name", "")
            attrNode.Value = PasswordName
            PasswordRowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Selected", "")
            attrNode.Value = IIf(Selected, "1", "0")
            PasswordRowNode.Attributes.SetNamedItem(attrNode)

            ' Created date for folder row
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Created", "")
            attrNode.Value = Utilities.Date.Now
            PasswordRowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Modified", "")
            attrNode.Value = Utilities.Date.Now
            PasswordRowNode.Attributes.SetNamedItem(attrNode)

            ' Current user information
            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Author", "")
            attrNode.Value = Environment.UserName
            PasswordRowNode.Attributes.SetNamedItem(attrNode)

            attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "LastModifiedBy", "")
            attrNode.Value = Environment.UserName
            PasswordRowNode.Attributes.SetNamedItem(attrNode)

            ' Get all fields for the template from the template GUID
            Dim TemplateFields As XmlNodeList = XMLdoc.SelectNodes("/Root/Row[@GUID='" & _
                TemplateGUID.ToString() & "']/Row")

            ' Only direct child rows of a template lying directly under Root are copied; an
            ' unknown template GUID gives a sheet with no fields. Empty names need no encryption,
            ' since EncryptText maps "" to "".
            For Each newFieldNode In TemplateFields
                ' Create new field node
                newFieldRow = XMLdoc.CreateNode(XmlNodeType.Element, "Row", "")

                ' Create GUIDs of new node
                FieldRowGUID = Guid.NewGuid

                ' Create Field ID of fieldData
                attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "GUID", "")
                attrNode.Value = FieldRowGUID.ToString()
                newFieldRow.Attributes.SetNamedItem(attrNode)

                ' Create Row Type of fieldData
                attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "RowType", "")
                attrNode.Value = CInt(RowType.FieldData)
                newFieldRow.Attributes.SetNamedItem(attrNode)

                ' Create name of fieldData
                attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Name", "")
                attrNode.Value = ""
                newFieldRow.Attributes.SetNamedItem(attrNode)

                attrNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "TemplateFieldGUID", "")
                attrNode.Value = newFieldNode.Attributes.GetNamedItem("GUID").Value
                newFieldRow.Attributes.SetNamedItem(attrNode)

                PasswordRowNode.AppendChild(newFieldRow)

            Next

            ' Assign new population data to the parent node
            If ParentNode Is Nothing Then
                RootNode.AppendChild(PasswordRowNode)
            Else
                ParentNode.AppendChild(PasswordRowNode)
            End If
            ' Set function value to the guid of the new password sheet
            AddPasswordRow = PasswordGUID
        End Function
        Public Function TemplateRow(ByVal TemplateGuid As Guid) As XmlNode
            ' Only rows directly under Root; Nothing if absent.
            Return XMLdoc.SelectSingleNode("/Root/Row[@GUID='" & TemplateGuid.ToString() & "']")
        End Function
        Public Sub RemoveRow(ByVal TemplateGuid As Guid, ByVal Index As Integer)
            ' Index is zero-based over all child nodes of the template; an unknown template GUID
            ' throws.
            TemplateRow(TemplateGuid).RemoveChild(TemplateRow(TemplateGuid).ChildNodes.Item(Index))
        End Sub
        Public Property XML() As String
            Get
                ' The getter hands out a decrypted copy and the setter takes plaintext and
                ' encrypts it, mirroring Save and LoadXML.
                XML = DecryptXML(XMLdoc.OuterXml)
            End Get
            Set(ByVal Value As String)

                XMLdoc.LoadXml(EncryptXML(Value))
            End Set
        End Property

        Public Sub CollapseAll()
            Dim RowNode As XmlNode
            'Collapse all the folders in the treeview
            For Each RowNode In XMLdoc.SelectNodes("//Row[@RowType='" & CInt(RowType.Folder) & "' or @RowType='" & CInt(RowType.Trashcan) & "']")
                RowNode.Attributes.GetNamedItem("Expanded").Value = "0"
            Next
            'Un-select all the rows including password storage
            For Each RowNode In XMLdoc.SelectNodes("//Row[@RowType='" & CInt(RowType.Folder) & "' or @RowType='" & CInt(RowType.Trashcan) & "' or @RowType='" & CInt(RowType.DataSheet) & "']")
                RowNode.Attributes.GetNamedItem("Selected").Value = "0"
            Next
        End Sub

        ' Return a new Guid object by using the GUID attribute based on the index of the Template row
        Public Property TemplateGUIDbyIndex(ByVal Index As Integer) As Guid
            Get
                ' Index is zero-based over Template rows directly under Root in document order; an
                ' out-of-range index gives Nothing from Item and the access throws. The setter
                ' rewrites only the template's GUID; sheets whose TemplateGUID holds the old value
                ' are not updated.
                Return New Guid(XMLdoc.SelectNodes("/Root/Row[@RowType='" & CInt(RowType.Template) & "']").Item(Index).Attributes.GetNamedItem("GUID").Value)
            End Get
            Set(ByVal Value As Guid)
                XMLdoc.SelectNodes("/Root/Row[@RowType='" & CInt(RowType.Template) & "']").Item(Index).Attributes.GetNamedItem("GUID").Value = Value.ToString
            End Set
        End Property

        ' Retrieves a specified row based on the Guid passed
        Public ReadOnly Property RowByGUID(ByVal RowGuid As Guid) As XmlNode
            Get
                ' Same lookup as GetRowNode; Nothing if no row has the GUID.
                Return XMLdoc.SelectSingleNode("//Row[@GUID='" & RowGuid.ToString & "']")
            End Get
        End Property

        Public ReadOnly Property RowAttrByGUID(ByVal RowGuid As Guid) As XmlAttributeCollection
            Get
                ' Throws when no row has the GUID.
                Return XMLdoc.SelectSingleNode("//Row[@GUID='" & RowGuid.ToString & "']").Attributes
            End Get
        End Property

        Public ReadOnly Property TemplateName(ByVal CultureName As String, ByVal Index As Integer) As String
            Get
                ' The index is resolved through TemplateGUIDbyIndex, then read like the GUID
                ' overload.
                Return TemplateName(CultureName, TemplateGUIDbyIndex(Index))
            End Get
        End Property

        Public Property TemplateName(ByVal CultureName As String, ByVal TemplateGuid As Guid) As String
            Get
                ' Example: culture "de-DE" reads Name_de-DE if present, otherwise falls back to
                ' the base Name.
                If RowAttrByGUID(TemplateGuid).GetNamedItem("Name_" & CultureName) IsNot Nothing Then
                    Return RowAttrByGUID(TemplateGuid).GetNamedItem("Name_" & CultureName).Value
                Else
                    Return RowAttrByGUID(TemplateGuid).GetNamedItem("Name").Value
                End If
            End Get
            Set(ByVal Value As String)
                ' Set culture name
                If RowByGUID(TemplateGuid).Attributes.GetNamedItem("Name") IsNot Nothing And CultureName <> "" Then
                    ' Reached only when a base Name exists and a culture is given; SetNamedItem
                    ' replaces an existing Name_<culture>. With an empty culture the base Name is
                    ' overwritten instead.
                    Dim TemplateNameNode As XmlNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Name_" & CultureName, "")
                    TemplateNameNode.Value = Value
                    RowByGUID(TemplateGuid).Attributes.SetNamedItem(TemplateNameNode)
                Else
                    RowByGUID(TemplateGuid).Attributes.GetNamedItem("Name").Value = Value
                End If
            End Set
        End Property

        ' Retrieve the parent node of the specified row
        ' Parent node is greater than null. If null, that is specified ahead of time
        Public ReadOnly Property ParentNode(ByVal RowGuid As Guid) As XmlNode
            Get
                ' Rows directly under Root return the Root element; an unknown GUID throws.
                Return XMLdoc.SelectSingleNode("//Row[@GUID='" & RowGuid.ToString & "']").ParentNode
            End Get
        End Property

        ' Retrieve the parent GUID of the specified Row
        ' ParentGUID may be null if folder is root or a datasheet.
        Public ReadOnly Property Parent(ByVal RowGuid As Guid) As Guid
            Get
                Dim ParentNode As XmlNode
                ParentNode = Me.ParentNode(RowGuid)
                If ParentNode IsNot Nothing Then
                    ' Root carries no attributes, so rows directly under it give Guid.Empty;
                    ' Search relies on this for root-level rows.
                    If ParentNode.Attributes.Count > 0 Then
                        Return New Guid(ParentNode.Attributes("GUID").Value)
                    Else
                        Return Nothing
                    End If
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ' Retrieve the name of the guid value specified.
        Public Property Name(ByVal CultureName As String, ByVal InGuid As Guid) As String
            Get
                ' The Trashcan returns localized text, since its row has no Name. FieldData
                ' ignores CultureName: non-TextBox values are decrypted before return, TextBox
                ' values are returned as stored. Other rows use Name_<culture> when present, else
                ' Name.
                Select Case GetRowType(InGuid)
                    Case DataStorage.PasswordStorage.RowType.Trashcan
                        Return Res.GetString("Trashcan")
                    Case DataStorage.PasswordStorage.RowType.FieldData
                        Dim DataSheetRow As XmlNode = GetRowNode(InGuid)
                        Dim TemplateFieldNode As XmlNode = XMLdoc.SelectSingleNode("//Row[@GUID='" & New Guid(DataSheetRow.Attributes.GetNamedItem("TemplateFieldGUID").Value).ToString & "']")
                        ' Name of field type is determined by field type of the corresponding template
                        If CInt(TemplateFieldNode.Attributes.GetNamedItem("Type").Value) <> FieldType.TextBox Then
                            Return DecryptText(DataSheetRow.Attributes.GetNamedItem("Name").Value)
                        Else
                            Return RowAttrByGUID(InGuid).GetNamedItem("Name").Value
                        End If
                    Case Else
                        If RowAttrByGUID(InGuid).GetNamedItem("Name_" & CultureName) IsNot Nothing Then
                            Return RowAttrByGUID(InGuid).GetNamedItem("Name_" & CultureName).Value
                        Else
                            Return RowAttrByGUID(InGuid).GetNamedItem("Name").Value
                        End If
                End Select
            End Get
            Set(ByVal Value As String)
                ' Field values are encrypted unless the template field is a TextBox, keeping
                ' XMLdoc's ciphertext rule, so field values should be written through here rather
                ' than through the attributes directly. Other rows follow the same culture rule as
                ' TemplateName.
                Select Case GetRowType(InGuid)
                    Case DataStorage.PasswordStorage.RowType.FieldData
                        Dim DataSheetRow As XmlNode = GetRowNode(InGuid)
                        Dim TemplateFieldNode As XmlNode = XMLdoc.SelectSingleNode("//Row[@GUID='" & New Guid(DataSheetRow.Attributes.GetNamedItem("TemplateFieldGUID").Value).ToString & "']")
                        ' Name of field type is determined by field type of the corresponding template
                        If CInt(TemplateFieldNode.Attributes.GetNamedItem("Type").Value) <> FieldType.TextBox Then
                            DataSheetRow.Attributes.GetNamedItem("Name").Value = EncryptText(Value)
                        Else
                            DataSheetRow.Attributes.GetNamedItem("Name").Value = Value
                        End If
                    Case Else
                        ' Set culture name
                        If RowByGUID(InGuid).Attributes.GetNamedItem("Name") IsNot Nothing And CultureName <> "" Then
                            Dim TemplateNameNode As XmlNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Name_" & CultureName, "")
                            TemplateNameNode.Value = Value
                            RowByGUID(InGuid).Attributes.SetNamedItem(TemplateNameNode)
                        Else
                            RowByGUID(InGuid).Attributes.GetNamedItem("Name").Value = Value
                        End If
                End Select
            End Set
        End Property

        Public Property TemplateDescription(ByVal CultureName As String, ByVal TemplateGUID As Guid) As String
            ' Retrieve description for the specified template
            Get
                ' Same culture fallback as TemplateName, on Description and Description_<culture>.
                If RowAttrByGUID(TemplateGUID).GetNamedItem("Description_" & CultureName) IsNot Nothing Then
                    Return RowAttrByGUID(TemplateGUID).GetNamedItem("Description_" & CultureName).Value
                Else
                    Return RowAttrByGUID(TemplateGUID).GetNamedItem("Description").Value
                End If
            End Get
            Set(ByVal Value As String)
                ' Set culture name
                If RowAttrByGUID(TemplateGUID).GetNamedItem("Description") IsNot Nothing And CultureName <> "" Then
                    Dim TemplateDescriptionNode As XmlNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "Description_" & CultureName, "")
                    TemplateDescriptionNode.Value = Value
                    RowAttrByGUID(TemplateGUID).SetNamedItem(TemplateDescriptionNode)
                Else
                    RowAttrByGUID(TemplateGUID).GetNamedItem("Description").Value = Value
                End If
            End Set
        End Property

        Public Property TemplateCreated(ByVal TemplateGuid As Guid) As DateTime
            ' Retrieve created date for the specified template
            Get
                ' ConvertFromStandard reads back what ConvertToStandard wrote, so the attribute
                ' has to be in that form.
                Return Utilities.Date.ConvertFromStandard(RowAttrByGUID(TemplateGuid).GetNamedItem("Created").Value)
            End Get
            Set(ByVal Value As DateTime)
                RowAttrByGUID(TemplateGuid).GetNamedItem("Created").Value = Utilities.Date.ConvertToStandard(Value)
            End Set
        End Property

        Public Property TemplateModified(ByVal TemplateGuid As Guid) As DateTime
            ' Retrieves the date that a template was last modified
            Get
                Return Utilities.Date.ConvertFromStandard(RowAttrByGUID(TemplateGuid).GetNamedItem("Modified").Value)
            End Get
            Set(ByVal Value As DateTime)
                RowAttrByGUID(TemplateGuid).GetNamedItem("Modified").Value = Utilities.Date.ConvertToStandard(Value)
            End Set
        End Property

        Public Property Created(ByVal RowGuid As Guid) As DateTime
            ' Retrieves the date a specified row was created
            Get
                ' Same conversion as TemplateCreated, for any row with a Created attribute.
                Return Utilities.Date.ConvertFromStandard(RowAttrByGUID(RowGuid).GetNamedItem("Created").Value)
            End Get
            Set(ByVal Value As DateTime)
                RowAttrByGUID(RowGuid).GetNamedItem("Created").Value = Utilities.Date.ConvertToStandard(Value)
            End Set
        End Property

        Public Property Modified(ByVal RowGUID As Guid) As DateTime
            ' Gets and sets the date a row was modified
            ' Set value date should be run reading the curent time and MUST be in GMT FORMAT
            Get
                ' Same conversion as TemplateModified, for any row with a Modified attribute.
                Modified = Utilities.Date.ConvertFromStandard(RowAttrByGUID(RowGUID).GetNamedItem("Modified").Value)
            End Get
            Set(ByVal Value As DateTime)
                RowAttrByGUID(RowGUID).GetNamedItem("Modified").Value = Utilities.Date.ConvertToStandard(Value)
            End Set
        End Property

        Public Property ShortcutMacro(ByVal TemplateGuid As Guid) As String
            Get
                ' Optional attribute, written by AddTemplateRow; when missing it reads as "" and
                ' is created on the first write.
                If RowAttrByGUID(TemplateGuid).GetNamedItem("ShortcutMacro") Is Nothing Then
                    Return ""
                Else
                    Return RowAttrByGUID(TemplateGuid).GetNamedItem("ShortcutMacro").Value
                End If
            End Get
            Set(ByVal Value As String)
                If RowAttrByGUID(TemplateGuid).GetNamedItem("ShortcutMacro") Is Nothing Then
                    Dim AttrNode As XmlNode = XMLdoc.CreateNode(XmlNodeType.Attribute, "ShortcutMacro", "")
                    AttrNode.Value = Value
                    RowAttrByGUID(TemplateGuid).SetNamedItem(AttrNode)
                Else
                    RowAttrByGUID(TemplateGuid).GetNamedItem("ShortcutMacro").Value = Value
                End If
            End Set
        End Property

        Public Property TemplateIcon1(ByVal TemplateGuid As Guid) As Integer
            Get
                ' Icon numbers are stored as text, e.g. 4 and 5 on the Trashcan, 6 and 7 on the
                ' starter folder, 2 and 3 on a blank template.
                Return CInt(RowAttrByGUID(TemplateGuid).GetNamedItem("Icon1").Value)
            End Get
            Set(ByVal Value As Integer)
                RowAttrByGUID(TemplateGuid).GetNamedItem("Icon1").Value = Value.ToString
            End Set
        End Property

        Public Property TemplateIcon2(ByVal TemplateGuid As Guid) As Integer
            Get
                Return CInt(RowAttrByGUID(TemplateGuid).GetNamedItem("Icon2").Value)
            End Get
            Set(ByVal Value As Integer)
                RowAttrByGUID(TemplateGuid).GetNamedItem("Icon2").Value = Value.ToString
            End Set
        End Property

        ' follows the same functionality as icon1 and icon2
        Public Property Icon1(ByVal RowGuid As Guid) As Integer
            Get
                ' Same attribute as TemplateIcon1, for any row; DataSheet and FieldData rows made
                ' by AddPasswordRow have no icon attributes, so reading them throws.
                Return CInt(RowAttrByGUID(RowGuid).GetNamedItem("Icon1").Value)
            End Get
            Set(ByVal Value As Integer)
                RowAttrByGUID(RowGuid).GetNamedItem("Icon1").Value = Value.ToString
            End Set
        End Property

        Public Property Icon2(ByVal RowGuid As Guid) As Integer
            Get
                Return CInt(RowAttrByGUID(RowGuid).GetNamedItem("Icon2").Value)
            End Get
            Set(ByVal Value As Integer)
                RowAttrByGUID(RowGuid).GetNamedItem("Icon2").Value = Value.ToString
            End Set
        End Property

        Public ReadOnly Property AllPasswordFields(ByVal RowGuid As Guid) As XmlNodeList
            Get
                ' Only direct FieldData children of the row, i.e. a data sheet's own fields.
                Return RowByGUID(RowGuid).SelectNodes("Row[@RowType='" & RowType.FieldData & "']")
            End Get
        End Property

        Public Property TemplateFieldGUID(ByVal RowGUID As Guid) As Guid
            Get
                ' The link from a FieldData row to its template field row; EncryptXML, DecryptXML
                ' and Name follow it to find the field type.
                Return New Guid(RowByGUID(RowGUID).Attributes.GetNamedItem("TemplateFieldGUID").Value)
            End Get
            Set(ByVal Value As Guid)
                RowByGUID(RowGUID).Attributes.GetNamedItem("TemplateFieldGUID").Value = Value.ToString
            End Set
        End Property

        Public Property FieldDescription(ByVal RowGUID As Guid) As String
            Get
                ' None of the Add methods creates this attribute; both accessors throw when it is
                ' absent.
                Return RowByGUID(RowGUID).Attributes.GetNamedItem("FieldDescription").Value
            End Get
            Set(ByVal Value As String)
                RowByGUID(RowGUID).Attributes.GetNamedItem("FieldDescription").Value = Value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Stored as integers in Type attributes, Password 0 through IllegalWord 5, so members have
        ''' to keep their order; TextBox (1) is the one type whose values are not encrypted.
        ''' </summary>
        Public Enum FieldType
            Password
            TextBox
            DateField
            Checkbox
            Policy
            IllegalWord
        End Enum

        ''' <summary>
        ''' Stored as integers in RowType attributes and XPath queries, e.g. Template 0, DataSheet
        ''' 2, FieldData 3, Trashcan 4, Folder 5, so reordering would misread stored files; Unknown
        ''' is never written, only returned by GetRowType for a missing GUID.
        ''' </summary>
        Public Enum RowType
            Template
            FieldTemplate
            DataSheet
            FieldData
            Trashcan
            Folder
            Unknown
        End Enum

    End Class
#End Region

End Class
