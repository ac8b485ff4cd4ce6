Imports System.Xml

Partial Public Class DataStorage
    Partial Public Class PasswordStorage
        Partial Public Class Field
            ' PASSWORDSTORAGE_FIELDS NEW IS IN THE CONSTRUCTION OF "Field" CLASS IN PASSWORDSTORAGE.VB
            Private xmldoc As XmlDocument
            ''' <summary>
            ''' Resource lookup used only by CharacterPolicyTypeString to turn a CharacterPolicyType
            ''' into display text. The keys it is asked for are the enum member names.
            ''' </summary>
            Private res As Dorvator.Globalization.Language.Resource
            ''' <summary>
            ''' Sentinel CharacterIdx value. DeleteAllPolicies leaves policy rows carrying this
            ''' index in place, so a row stored with -1 survives a delete-all while rows for
            ''' character positions 0, 1, 2 and so on are removed.
            ''' </summary>
            Public Const CharacterIndexNull As Integer = -1

            ''' <summary>
            ''' Keeps the caller's document and resource. Every member below reads and writes this
            ''' one shared XmlDocument directly, so changes are visible to whoever owns the document
            ''' as soon as they are made. Nothing is saved to disk here.
            ''' </summary>
            Public Sub New(ByRef XMLDocument As XmlDocument, ByRef CustomResource As Globalization.Language.Resource)
                xmldoc = XMLDocument
                Me.res = CustomResource
            End Sub

            ' ACCESSIBLE METHODS
            ' Adds a new field to the database
            Public Function AddRow(ByVal ParentGUID As Guid, ByVal Name As String, ByVal Description As String, ByVal FieldType As FieldType, _
                                    ByVal MinimumNumberOfChars As Integer, ByVal MaximumNumberOfChars As Integer, ByVal PolicyType As PolicyType, ByVal CultureName As String) As Guid
                ' Builds a complete field row carrying every attribute the getters and setters
                ' below look up by name, so none of their GetNamedItem calls finds a missing
                ' attribute on a row made here. The new GUID is the only handle the caller gets
                ' back for the GUID-based overloads.
                Dim FieldGUID As Guid
                FieldGUID = Guid.NewGuid

                ' The element and its attributes are created by xmldoc but stay detached until the
                ' AppendChild at the end. A failure partway through therefore leaves the document
                ' unchanged.
                Dim RowNode As XmlNode = xmldoc.CreateNode(XmlNodeType.Element, "Row", "")
                Dim attrNode As XmlNode = xmldoc.CreateNode(XmlNodeType.Attribute, "GUID", "")
                attrNode.Value = FieldGUID.ToString()
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FieldName", "")
                attrNode.Value = Name
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FieldDescription", "")
                attrNode.Value = Description
                RowNode.Attributes.SetNamedItem(attrNode)

                ' With a culture name such as "fr-FR", the same text is also stored as
                ' FieldName_fr-FR and FieldDescription_fr-FR, which the culture-aware getters
                ' prefer. With an empty culture name only the neutral attributes exist, and those
                ' getters fall back to them.
                If CultureName <> "" Then
                    attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FieldName_" & CultureName, "")
                    attrNode.Value = Name
                    RowNode.Attributes.SetNamedItem(attrNode)

                    attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FieldDescription_" & CultureName, "")
                    attrNode.Value = Description
                    RowNode.Attributes.SetNamedItem(attrNode)
                End If

                ' The Integer assigned to Value is converted implicitly to its decimal text.
                ' GetMinimumNumberOfCharacters and GetMaximumNumberOfCharacters read it back with
                ' CInt.
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "MinimumNumberOfChars", "")
                attrNode.Value = MinimumNumberOfChars
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "MaximumNumberOfChars", "")
                attrNode.Value = MaximumNumberOfChars
                RowNode.Attributes.SetNamedItem(attrNode)

                ' Stored as name text from PolicyTypeString, for example "OnlyDigits".
                ' SetPolicyType later stores the numeric form instead, which is why GetPolicyType
                ' accepts both.
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "PolicyType", "")
                attrNode.Value = PolicyTypeString(PolicyType)
                RowNode.Attributes.SetNamedItem(attrNode)

                ' RowType.FieldTemplate is written as whatever text its implicit conversion
                ' yields. No member of this class reads the RowType attribute back.
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "RowType", "")
                attrNode.Value = RowType.FieldTemplate
                RowNode.Attributes.SetNamedItem(attrNode)

                ' The FieldType is stored as its converted numeric text. AllPasswordFields
                ' compares this attribute with CInt(FieldType.Password), so it must stay numeric
                ' for password fields to be found.
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "Type", "")
                attrNode.Value = FieldType
                RowNode.Attributes.SetNamedItem(attrNode)

                ' Every new field starts at Left 16 and Top 16. Callers move it with
                ' SetFieldLeftPos and SetFieldTopPos.
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "Left", "")
                attrNode.Value = 16
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "Top", "")
                attrNode.Value = 16
                RowNode.Attributes.SetNamedItem(attrNode)

                ' Assign default width and height depending on that type of field added
                Dim Height As Integer
                Dim Width As Integer
                ' Any FieldType without a case here leaves Height and Width at their default of 0.
                ' For example, a Checkbox field gets Height 32 and Width 80, a DateField gets 56
                ' by 80, and TextBox and Password fields both get 56 by 369.
                Select Case FieldType
                    Case FieldType.TextBox
                        Height = 56
                        Width = 369
                    Case DataStorage.PasswordStorage.FieldType.Password
                        Height = 56
                        Width = 369
                    Case FieldType.Checkbox
                        Height = 32
                        Width = 80
                    Case FieldType.DateField
                        Height = 56
                        Width = 80
                End Select

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "Height", "")
                attrNode.Value = Height.ToString
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "Width", "")
                attrNode.Value = Width.ToString
                RowNode.Attributes.SetNamedItem(attrNode)

                ' Label font defaults: a font name, the size text "8.25", and four style flags
                ' stored as "0". GetFieldFont and SetFieldFont read and write exactly these
                ' attribute names and this "0"/"1" form.
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontName", "")
                attrNode.Value = "Microsoft Sans Serif"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontSize", "")
                attrNode.Value = "8.25"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontUnderline", "")
                attrNode.Value = "0"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontBold", "")
                attrNode.Value = "0"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontItalic", "")
                attrNode.Value = "0"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontStrikeout", "")
                attrNode.Value = "0"
                RowNode.Attributes.SetNamedItem(attrNode)

                ' Colours are stored as the decimal text of ToArgb, so Black becomes "-16777216"
                ' and White becomes "-1". The colour getters parse this text with CInt and rebuild
                ' the colour with Color.FromArgb.
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "ForeColor", "")
                attrNode.Value = Drawing.Color.Black.ToArgb.ToString
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "BackColor", "")
                attrNode.Value = Drawing.Color.White.ToArgb.ToString
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "PanelBackColor", "")
                attrNode.Value = Drawing.Color.White.ToArgb.ToString
                RowNode.Attributes.SetNamedItem(attrNode)
                ' InputBox
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontInputName", "")
                ' A second font and colour set for the input part of the field, mirroring the
                ' label set. GetFieldInputFont, GetFieldInputForeColor and GetFieldInputBackColor
                ' read these FontInput*, ForeInputColor and InputBackColor names.
                attrNode.Value = "Microsoft Sans Serif"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontInputSize", "")
                attrNode.Value = "8.25"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontInputUnderline", "")
                attrNode.Value = "0"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontInputBold", "")
                attrNode.Value = "0"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontInputItalic", "")
                attrNode.Value = "0"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FontInputStrikeout", "")
                attrNode.Value = "0"
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "ForeInputColor", "")
                attrNode.Value = Drawing.Color.Black.ToArgb.ToString
                RowNode.Attributes.SetNamedItem(attrNode)

                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "InputBackColor", "")
                attrNode.Value = Drawing.Color.White.ToArgb.ToString
                RowNode.Attributes.SetNamedItem(attrNode)

                ' The parent must be a Row directly under Root, because this path has no //. If no
                ' such row has ParentGUID, SelectSingleNode returns Nothing and the append fails,
                ' so the new field is never attached and its GUID is not returned.
                xmldoc.SelectSingleNode("/Root/Row[@GUID='" & ParentGUID.ToString & "']").AppendChild(RowNode)
                Return FieldGUID
            End Function

            ' Returns all fields of a specified template OR
            ' returns all fields for a data sheet (passed Guid is for a data sheet)
            Public Function AllFields(ByVal ParentGUID As Guid) As XmlNodeList
                ' The // lets ParentGUID name a Row at any depth, and the trailing /Row takes only
                ' its direct children. Policy and illegal-word rows nested inside fields are
                ' grandchildren, so they are not counted as fields.
                If xmldoc.SelectNodes("/Root//Row[@GUID='" & ParentGUID.ToString & "']/Row").Count = 0 Then
                    ' Returns Nothing rather than an empty list when the parent has no child rows.
                    ' Count checks for this, but Item and the other index-based members assume at
                    ' least one field exists.
                    Return Nothing
                Else
                    Return xmldoc.SelectNodes("/Root//Row[@GUID='" & ParentGUID.ToString & "']/Row")
                End If
            End Function

            ''' <summary>
            ''' Uses the same parent lookup as AllFields but keeps only children whose Type equals
            ''' the number of FieldType.Password, and it returns the list even when it is empty.
            ''' Every Index argument that goes through this method is a position in this filtered
            ''' list, not in AllFields.
            ''' </summary>
            Public Function AllPasswordFields(ByVal ParentGUID As Guid) As XmlNodeList
                Return xmldoc.SelectNodes("/Root//Row[@GUID='" & ParentGUID.ToString & "']/Row[@Type='" & CInt(FieldType.Password) & "']")
            End Function

            Public Sub SetPolicyType(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Value As PolicyType)
                ' Index counts password fields only. With children TextBox, Password, Checkbox,
                ' Password, Index 1 is the fourth child.
                Dim attrNode As XmlNode = AllPasswordFields(ParentGUID).Item(Index).Attributes.GetNamedItem("PolicyType")
                ' Assigning the enum stores its numeric text, so OnlyCapitalLetters becomes "3",
                ' unlike AddRow, which stores the name.
                attrNode.Value = Value
            End Sub

            ''' <summary>
            ''' Maps each PolicyType to fixed text that must match the Case strings in
            ''' PolicyTypeEnum exactly. A value with no case returns Nothing. Adding a PolicyType
            ''' member needs a case both here and in PolicyTypeEnum.
            ''' </summary>
            Public Function PolicyTypeString(ByVal Value As PolicyType) As String
                ' Swap out PolicyType enumerator string to simple string equivalent for database (XML) storage
                Select Case Value
                    Case PolicyType.NoCharacterRestrictions
                        PolicyTypeString = "NoCharacterRestrictions"
                    Case PolicyType.OnlyDigits
                        PolicyTypeString = "OnlyDigits"
                    Case PolicyType.OnlyLetters
                        PolicyTypeString = "OnlyLetters"
                    Case PolicyType.OnlyCapitalLetters
                        PolicyTypeString = "OnlyCapitalLetters"
                    Case PolicyType.OnlyLowercaseLetters
                        PolicyTypeString = "OnlyLowercaseLetters"
                    Case PolicyType.OnlyLettersAndDigits
                        PolicyTypeString = "OnlyLettersAndDigits"
                    Case PolicyType.AdvancedPolicies
                        PolicyTypeString = "AdvancedPolicies"
                    Case PolicyType.DynamicPassword
                        PolicyTypeString = "DynamicPassword"
                End Select
            End Function

            ''' <summary>
            ''' Reverse of PolicyTypeString. Text with no matching case returns the function's
            ''' default value 0, which is NoCharacterRestrictions, so an unrecognised stored name
            ''' reads as unrestricted without raising an error.
            ''' </summary>
            Public Function PolicyTypeEnum(ByVal Value As String) As PolicyType
                ' Swap out PolicyType enumerator string to simple string equivalent for database (XML) storage
                Select Case Value
                    Case "NoCharacterRestrictions"
                        PolicyTypeEnum = PolicyType.NoCharacterRestrictions
                    Case "OnlyDigits"
                        PolicyTypeEnum = PolicyType.OnlyDigits
                    Case "OnlyLetters"
                        PolicyTypeEnum = PolicyType.OnlyLetters
                    Case "OnlyCapitalLetters"
                        PolicyTypeEnum = PolicyType.OnlyCapitalLetters
                    Case "OnlyLowercaseLetters"
                        PolicyTypeEnum = PolicyType.OnlyLowercaseLetters
                    Case "OnlyLettersAndDigits"
                        PolicyTypeEnum = PolicyType.OnlyLettersAndDigits
                    Case "AdvancedPolicies"
                        PolicyTypeEnum = PolicyType.AdvancedPolicies
                    Case "DynamicPassword"
                        PolicyTypeEnum = PolicyType.DynamicPassword
                End Select
            End Function

            ''' <summary>
            ''' Value is stored as given without checking. Both getters parse it with CInt, so it
            ''' must be integer text.
            ''' </summary>
            Public Sub SetMinimumNumberOfCharacters(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Value As String)
                Dim attrNode As XmlNode = AllPasswordFields(ParentGUID).Item(Index).Attributes.GetNamedItem("MinimumNumberOfChars")
                attrNode.Value = Value
            End Sub

            ''' <summary>
            ''' Same storage rule as SetMinimumNumberOfCharacters: the value must be integer text
            ''' for GetMaximumNumberOfCharacters to read it.
            ''' </summary>
            Public Sub SetMaximumNumberOfCharacters(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Value As String)
                Dim attrNode As XmlNode = AllPasswordFields(ParentGUID).Item(Index).Attributes.GetNamedItem("MaximumNumberOfChars")
                attrNode.Value = Value
            End Sub

            ' Returns a specific field based by index number for a data sheet or template
            Public Function Item(ByVal ParentGUID As Guid, ByVal Index As Integer) As XmlNode
                ' Index is the position among all direct child rows of the parent, in document
                ' order, whatever their field type.
                Return AllFields(ParentGUID).Item(Index)
            End Function

            Public Function PasswordItem(ByVal ParentGUID As Guid, ByVal Index As Integer) As XmlNode
                ' Index counts password fields only, as in AllPasswordFields, so it can differ
                ' from the Index used by Item for the same row.
                Return AllPasswordFields(ParentGUID).Item(Index)
            End Function

            ' Copies a specifield field from one Password Storage database to another
            Public Sub CopyField(ByVal ParentGUID As Guid, ByVal Index As Integer, ByRef NewPasswordStorage As PasswordStorage)
                ' Passes this document's node to the other storage's AddTemplateRow, which decides
                ' how that node is placed.
                NewPasswordStorage.AddTemplateRow(Item(ParentGUID, Index))
            End Sub

            Public Sub CopyPasswordField2(ByVal ParentGUID As Guid, ByVal Index As Integer, ByRef NewPasswordStorage As PasswordStorage)
                ' Adds a template row to the target, then replaces the contents of the first Row
                ' under the target's Root with this password field's OuterXml. The copied field,
                ' with its nested policy and illegal-word rows, becomes that row's only child.
                NewPasswordStorage.AddTemplateRow()
                NewPasswordStorage.XMLdoc.SelectSingleNode("/Root/Row").InnerXml = PasswordItem(ParentGUID, Index).OuterXml
            End Sub

            Public Sub OverwritePasswordField(ByVal TargetParentGUID As Guid, ByVal TargetIndex As Integer, ByVal SourceIndex As Integer, ByRef SourcePasswordStorage As PasswordStorage)
                ' Copies password field from specified source password storage
                Dim SourceNode As XmlNode = SourcePasswordStorage.Fields.PasswordItem(TargetParentGUID, SourceIndex)
                Dim attrNode As XmlNode
                Dim i As Integer
                ' Attributes are recreated with xmldoc because a node owned by another XmlDocument
                ' cannot be appended here. Append replaces an existing attribute of the same name,
                ' so shared attributes take the source value while attributes only the target has
                ' remain.
                For i = 0 To SourceNode.Attributes.Count - 1
                    attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, SourceNode.Attributes(i).Name, "")
                    attrNode.Value = SourceNode.Attributes(i).Value
                    PasswordItem(TargetParentGUID, TargetIndex).Attributes.Append(attrNode)
                Next
                ' Setting InnerXml re-parses the source's child rows (policies and illegal words)
                ' into this document and discards the target field's previous children.
                PasswordItem(TargetParentGUID, TargetIndex).InnerXml = SourceNode.InnerXml
                SourceNode = Nothing
            End Sub

            ''' <summary>
            ''' Overloads taking ParentGUID and Index address a password field by its position.
            ''' Those taking a single GUID search the whole document for the row with that GUID.
            ''' </summary>
            Public Function GetMinimumNumberOfCharacters(ByVal ParentGUID As Guid, ByVal Index As Integer) As Integer
                GetMinimumNumberOfCharacters = CInt(AllPasswordFields(ParentGUID).Item(Index).Attributes.GetNamedItem("MinimumNumberOfChars").Value)
            End Function

            Public Function GetMinimumNumberOfCharacters(ByVal TemplateFieldGUID As Guid) As Integer
                ' //Row finds the row at any depth. An unknown GUID gives Nothing and the call
                ' fails, so the GUID must exist in this document.
                GetMinimumNumberOfCharacters = CInt(xmldoc.SelectSingleNode("//Row[@GUID='" & TemplateFieldGUID.ToString & "']").Attributes.GetNamedItem("MinimumNumberOfChars").Value)
            End Function

            Public Function GetMaximumNumberOfCharacters(ByVal ParentGUID As Guid, ByVal Index As Integer) As Integer
                GetMaximumNumberOfCharacters = CInt(AllPasswordFields(ParentGUID).Item(Index).Attributes.GetNamedItem("MaximumNumberOfChars").Value)
            End Function

            ''' <summary>
            ''' Same GUID lookup and CInt parsing as the single-GUID GetMinimumNumberOfCharacters.
            ''' </summary>
            Public Function GetMaximumNumberOfCharacters(ByVal TemplateFieldGUID As Guid) As Integer
                GetMaximumNumberOfCharacters = CInt(xmldoc.SelectSingleNode("//Row[@GUID='" & TemplateFieldGUID.ToString & "']").Attributes.GetNamedItem("MaximumNumberOfChars").Value)
            End Function

            Public Function GetPolicyType(ByVal ParentGUID As Guid, ByVal Index As Integer) As PolicyType
                ' Handles both stored forms. Numeric text from SetPolicyType, such as "3", is cast
                ' straight to the enum. Name text from AddRow, such as "OnlyCapitalLetters", goes
                ' through PolicyTypeEnum. Both yield OnlyCapitalLetters.
                Dim StoredValue As String = AllPasswordFields(ParentGUID).Item(Index).Attributes.GetNamedItem("PolicyType").Value
                If IsNumeric(StoredValue) Then
                    GetPolicyType = CInt(StoredValue)
                Else
                    GetPolicyType = PolicyTypeEnum(StoredValue)
                End If
            End Function

            Public Function GetPolicyType(ByVal TemplateFieldGUID As Guid) As PolicyType
                ' Same two-form decoding as the index-based overload, for a field found by its own
                ' GUID anywhere in the document.
                Dim StoredValue As String = xmldoc.SelectSingleNode("//Row[@GUID='" & TemplateFieldGUID.ToString & "']").Attributes.GetNamedItem("PolicyType").Value
                If IsNumeric(StoredValue) Then
                    GetPolicyType = CInt(StoredValue)
                Else
                    GetPolicyType = PolicyTypeEnum(StoredValue)
                End If
            End Function

            Public Sub SetFieldName(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Value As String, ByVal CultureName As String)
                ' With a non-empty culture name this writes or replaces FieldName_<culture>
                ' through SetNamedItem and leaves the neutral FieldName unchanged. With an empty
                ' culture name the neutral value itself is overwritten. For example, culture
                ' "fr-FR" on a row from AddRow updates only FieldName_fr-FR.
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FieldName") IsNot Nothing And CultureName <> "" Then
                    Dim attrNode As XmlNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FieldName_" & CultureName, "")
                    attrNode.Value = Value
                    AllFields(ParentGUID).Item(Index).Attributes.SetNamedItem(attrNode)
                Else
                    Dim attrNode As XmlNode = AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FieldName")
                    attrNode.Value = Value
                End If
            End Sub

            Public Sub SetFieldDescription(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Value As String, ByVal CultureName As String)
                ' Follows the same rule as SetFieldName for FieldDescription and
                ' FieldDescription_<culture>.
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FieldDescription") IsNot Nothing And CultureName <> "" Then
                    Dim attrNode As XmlNode = xmldoc.CreateNode(XmlNodeType.Attribute, "FieldDescription_" & CultureName, "")
                    attrNode.Value = Value
                    AllFields(ParentGUID).Item(Index).Attributes.SetNamedItem(attrNode)
                Else
                    Dim attrNode As XmlNode = AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FieldDescription")
                    attrNode.Value = Value
                End If
            End Sub

            Public Sub SetFieldType(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal FieldType As FieldType)

                ' Changing Type can move the field into or out of AllPasswordFields, which shifts
                ' the password index of every later password field under the same parent.
                Dim attrNode As XmlNode = AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("Type")
                attrNode.Value = FieldType

            End Sub

            ''' <summary>
            ''' Because this is the default property, fields(guid) returns the count. The Nothing
            ''' check covers AllFields returning Nothing for a parent with no children, which gives
            ''' 0.
            ''' </summary>
            Default Public ReadOnly Property Count(ByVal ParentGUID As Guid) As Integer
                Get
                    If AllFields(ParentGUID) Is Nothing Then
                        Return 0
                    Else
                        Return AllFields(ParentGUID).Count
                    End If
                End Get
            End Property

            Public ReadOnly Property CountPasswordFields(ByVal ParentGUID As Guid) As Integer
                Get
                    ' No Nothing check is needed here, because AllPasswordFields returns the query
                    ' result directly rather than substituting Nothing. A parent with no password
                    ' fields therefore gives 0.
                    CountPasswordFields = AllPasswordFields(ParentGUID).Count
                End Get
            End Property

            ' Returns the name of a specified field based on the field's index number and for the specified culture name
            Public Function GetFieldName(ByVal TemplateGUID As Guid, ByVal Index As Integer, ByVal CultureName As String) As String
                ' Prefers the culture-specific name and falls back to the neutral FieldName. An
                ' empty CultureName looks up "FieldName_", which AddRow never writes, so it
                ' returns the neutral name.
                If AllFields(TemplateGUID).Item(Index).Attributes.GetNamedItem("FieldName_" & CultureName) IsNot Nothing Then
                    Return AllFields(TemplateGUID).Item(Index).Attributes.GetNamedItem("FieldName_" & CultureName).Value
                Else
                    Return AllFields(TemplateGUID).Item(Index).Attributes.GetNamedItem("FieldName").Value
                End If
            End Function

            Public Function GetFieldName(ByVal TemplateFieldGUID As Guid, ByVal CultureName As String) As String
                ' Same culture fallback for a row found by its GUID anywhere under Root.
                If xmldoc.SelectSingleNode("/Root//Row[@GUID='" & TemplateFieldGUID.ToString & "']").Attributes.GetNamedItem("FieldName_" & CultureName) IsNot Nothing Then
                    Return xmldoc.SelectSingleNode("/Root//Row[@GUID='" & TemplateFieldGUID.ToString & "']").Attributes.GetNamedItem("FieldName_" & CultureName).Value
                Else
                    Return xmldoc.SelectSingleNode("/Root//Row[@GUID='" & TemplateFieldGUID.ToString & "']").Attributes.GetNamedItem("FieldName").Value
                End If
            End Function

            Public Function GetFieldGuid(ByVal RowGUID As Guid, ByVal Index As Integer) As Guid
                ' Parses the GUID attribute of the indexed child. This is the GUID that AddRow
                ' returned, and it works with the single-GUID overloads.
                GetFieldGuid = New Guid(AllFields(RowGUID).Item(Index).Attributes.GetNamedItem("GUID").Value)
            End Function

            Public Function GetTemplateFieldGuid(ByVal RowGUID As Guid, ByVal Index As Integer) As Guid
                ' Reads the same GUID attribute in the same way as GetFieldGuid.
                GetTemplateFieldGuid = New Guid(AllFields(RowGUID).Item(Index).Attributes.GetNamedItem("GUID").Value)
            End Function

            Public Function GetFieldTopPos(ByVal ParentGUID As Guid, ByVal Index As Integer) As Integer
                ' Positions and sizes are stored as decimal text, written with ToString by the
                ' setters and read back here with CInt.
                GetFieldTopPos = CInt(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("Top").Value)
            End Function

            Public Sub SetFieldTopPos(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Value As Integer)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("Top").Value = Value.ToString
            End Sub

            Public Sub SetFieldTopPos(ByVal RowGUID As Guid, ByVal Value As Integer)
                ' Finds the row by GUID at any depth instead of by parent and index. The row must
                ' already have a Top attribute, as rows from AddRow do.
                xmldoc.SelectSingleNode("//Row[@GUID='" & RowGUID.ToString & "']").Attributes.GetNamedItem("Top").Value = Value.ToString
            End Sub

            Public Function GetFieldLeftPos(ByVal ParentGUID As Guid, ByVal Index As Integer) As Integer
                GetFieldLeftPos = CInt(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("Left").Value)
            End Function

            Public Sub SetFieldLeftPos(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Value As Integer)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("Left").Value = Value.ToString
            End Sub

            Public Sub SetFieldLeftPos(ByVal RowGUID As Guid, ByVal Value As Integer)
                ' Same GUID lookup as the GUID-based SetFieldTopPos, writing Left instead.
                xmldoc.SelectSingleNode("//Row[@GUID='" & RowGUID.ToString & "']").Attributes.GetNamedItem("Left").Value = Value.ToString
            End Sub


            Public Function GetFieldWidth(ByVal ParentGUID As Guid, ByVal Index As Integer) As Integer
                GetFieldWidth = CInt(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("Width").Value)
            End Function

            Public Sub SetFieldWidth(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Value As Integer)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("Width").Value = Value.ToString
            End Sub

            Public Function GetFieldHeight(ByVal ParentGUID As Guid, ByVal Index As Integer) As Integer
                GetFieldHeight = CInt(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("Height").Value)
            End Function

            Public Sub SetFieldHeight(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Value As Integer)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("Height").Value = Value.ToString
            End Sub

            Public Function GetFieldForeColor(ByVal ParentGUID As Guid, ByVal Index As Integer) As Drawing.Color
                ' Reverses the ToArgb text stored by SetFieldForeColor or AddRow. For example,
                ' "-1" gives opaque white.
                GetFieldForeColor = Drawing.Color.FromArgb(CInt(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("ForeColor").Value))
            End Function

            Public Sub SetFieldForeColor(ByVal ParentGUID As Guid, ByVal Index As Integer, ByRef Value As Drawing.Color)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("ForeColor").Value = Value.ToArgb.ToString
            End Sub

            Public Function GetFieldBackColor(ByVal ParentGUID As Guid, ByVal Index As Integer) As Drawing.Color
                GetFieldBackColor = Drawing.Color.FromArgb(CInt(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("BackColor").Value))
            End Function

            Public Sub SetFieldBackColor(ByVal ParentGUID As Guid, ByVal Index As Integer, ByRef Value As Drawing.Color)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("BackColor").Value = Value.ToArgb.ToString
            End Sub

            Public Function GetFieldPanelBackColor(ByVal ParentGUID As Guid, ByVal Index As Integer) As Drawing.Color
                GetFieldPanelBackColor = Drawing.Color.FromArgb(CInt(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("PanelBackColor").Value))
            End Function

            Public Sub SetFieldPanelBackColor(ByVal ParentGUID As Guid, ByVal Index As Integer, ByRef Value As Drawing.Color)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("PanelBackColor").Value = Value.ToArgb.ToString
            End Sub

            ''' <summary>
            ''' Rebuilds a Font from the stored flags. Each flag exactly equal to "1" adds its
            ''' FontStyle value (Bold 1, Italic 2, Underline 4, Strikeout 8), so bold plus italic
            ''' gives 3. Any other text counts as off.
            ''' </summary>
            Public Function GetFieldFont(ByVal ParentGUID As Guid, ByVal Index As Integer) As Drawing.Font
                Dim FontSize As Single
                Dim FontFlags As Integer
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontBold").Value = "1" Then
                    FontFlags = FontFlags + Drawing.FontStyle.Bold
                End If
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontUnderline").Value = "1" Then
                    FontFlags = FontFlags + Drawing.FontStyle.Underline
                End If
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontItalic").Value = "1" Then
                    FontFlags = FontFlags + Drawing.FontStyle.Italic
                End If
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontStrikeout").Value = "1" Then
                    FontFlags = FontFlags + Drawing.FontStyle.Strikeout
                End If

                ' FromStandardFormat is the counterpart of the ToStandardFormat call in
                ' SetFieldFont, so the size round-trips in one text form, starting from AddRow's
                ' "8.25".
                FontSize = Globalization.Number.FromStandardFormat(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontSize").Value)

                ' GraphicsUnit.Point matches SetFieldFont storing SizeInPoints, so a font set in
                ' another unit comes back at the same point size.
                Dim returnfont As New Drawing.Font(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontName").Value, FontSize, _
                    FontFlags, Drawing.GraphicsUnit.Point)

                GetFieldFont = returnfont

            End Function

            ''' <summary>
            ''' Stores the four style flags as "1" or "0", plus the point size and name. No other
            ''' property of the font is kept, so GetFieldFont rebuilds only these.
            ''' </summary>
            Public Sub SetFieldFont(ByVal ParentGUID As Guid, ByVal Index As Integer, ByRef Value As Drawing.Font)
                ' Set font flags
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontBold").Value = IIf(Value.Bold, "1", "0")
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontUnderline").Value = IIf(Value.Underline, "1", "0")
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontItalic").Value = IIf(Value.Italic, "1", "0")
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontStrikeout").Value = IIf(Value.Strikeout, "1", "0")

                ' Using SizeInPoints rather than Size keeps the stored number in points, whatever
                ' unit Value was created with.
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontSize").Value = Globalization.Number.ToStandardFormat(Value.SizeInPoints)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontName").Value = Value.Name
            End Sub

            Public Function GetFieldInputForeColor(ByVal ParentGUID As Guid, ByVal Index As Integer) As Drawing.Color
                GetFieldInputForeColor = Drawing.Color.FromArgb(CInt(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("ForeInputColor").Value))
            End Function

            Public Sub SetFieldInputForeColor(ByVal ParentGUID As Guid, ByVal Index As Integer, ByRef Value As Drawing.Color)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("ForeInputColor").Value = Value.ToArgb.ToString
            End Sub

            Public Function GetFieldInputBackColor(ByVal ParentGUID As Guid, ByVal Index As Integer) As Drawing.Color
                GetFieldInputBackColor = Drawing.Color.FromArgb(CInt(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("InputBackColor").Value))
            End Function

            Public Sub SetFieldInputBackColor(ByVal ParentGUID As Guid, ByVal Index As Integer, ByRef Value As Drawing.Color)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("InputBackColor").Value = Value.ToArgb.ToString
            End Sub

            ''' <summary>
            ''' Same decoding as GetFieldFont, reading the FontInput* attributes instead of the
            ''' label ones.
            ''' </summary>
            Public Function GetFieldInputFont(ByVal ParentGUID As Guid, ByVal Index As Integer) As Drawing.Font
                Dim FontSize As Single
                Dim FontFlags As Integer
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputBold").Value = "1" Then
                    FontFlags = FontFlags + Drawing.FontStyle.Bold
                End If
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputUnderline").Value = "1" Then
                    FontFlags = FontFlags + Drawing.FontStyle.Underline
                End If
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputItalic").Value = "1" Then
                    FontFlags = FontFlags + Drawing.FontStyle.Italic
                End If
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputStrikeout").Value = "1" Then
                    FontFlags = FontFlags + Drawing.FontStyle.Strikeout
                End If

                FontSize = Globalization.Number.FromStandardFormat(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputSize").Value)

                Dim returnfont As New Drawing.Font(AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputName").Value, FontSize, _
                    FontFlags, Drawing.GraphicsUnit.Point)

                GetFieldInputFont = returnfont

            End Function

            ''' <summary>
            ''' Mirror of SetFieldFont, writing the FontInput* attributes that GetFieldInputFont
            ''' reads.
            ''' </summary>
            Public Sub SetFieldInputFont(ByVal ParentGUID As Guid, ByVal Index As Integer, ByRef Value As Drawing.Font)
                ' Set font flags
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputBold").Value = IIf(Value.Bold, "1", "0")
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputUnderline").Value = IIf(Value.Underline, "1", "0")
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputItalic").Value = IIf(Value.Italic, "1", "0")
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputStrikeout").Value = IIf(Value.Strikeout, "1", "0")

                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputSize").Value = Globalization.Number.ToStandardFormat(Value.SizeInPoints)
                AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FontInputName").Value = Value.Name
            End Sub

            Public Function GetPasswordFieldName(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CultureName As String) As String
                ' Uses the same culture fallback as GetFieldName, but Index counts password fields
                ' only.
                If AllPasswordFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FieldName_" & CultureName) IsNot Nothing Then
                    Return AllPasswordFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FieldName_" & CultureName).Value
                Else
                    Return AllPasswordFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FieldName").Value
                End If
            End Function

            Public Function GetFieldDescription(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CultureName As String) As String
                ' Prefers FieldDescription_<culture> and falls back to the neutral
                ' FieldDescription. An empty CultureName always reaches the fallback for rows made
                ' by AddRow.
                If AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FieldDescription_" & CultureName) IsNot Nothing Then
                    Return AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FieldDescription_" & CultureName).Value
                Else
                    Return AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("FieldDescription").Value
                End If
            End Function

            Public Function GetFieldType(ByVal ParentGUID As Guid, ByVal Index As Integer) As FieldType
                Dim FieldTypeVal As String

                FieldTypeVal = AllFields(ParentGUID).Item(Index).Attributes.GetNamedItem("Type").Value
                ' Type holds numeric text, so CInt followed by the implicit conversion to
                ' FieldType gives the enum back.
                GetFieldType = CInt(FieldTypeVal)
            End Function

            Public Function GetFieldType(ByVal TemplateFieldGUID As Guid) As FieldType
                Dim FieldTypeVal As String

                ' Unlike the other GUID lookups, this path matches only rows exactly two levels
                ' below Root, that is, direct children of a top-level row.
                FieldTypeVal = xmldoc.SelectSingleNode("/Root/Row/Row[@GUID='" & TemplateFieldGUID.ToString & "']").Attributes.GetNamedItem("Type").Value
                GetFieldType = CInt(FieldTypeVal)
            End Function

            ' Returns all password policies for a password (not template)
            Public Function AllPasswordPolicies(ByVal ParentGUID As Guid, ByVal Index As Integer) As XmlNodeList
                ' Policy rows are direct children of a password field whose Type equals the number
                ' of FieldType.Policy. Their order is the order in which they were added, and that
                ' order is the policy index used below.
                Return AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "']")
            End Function

            Public Function AllPasswordPolicies(ByVal TemplateFieldGUID As Guid) As XmlNodeList
                ' Same policy selection for a field found by GUID at any depth.
                Return xmldoc.SelectSingleNode("//Row[@GUID='" & TemplateFieldGUID.ToString & "']").SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "']")
            End Function

            Public Function CountPasswordPolicies(ByVal ParentGUID As Guid, ByVal Index As Integer) As Integer
                ' The count of policy rows, which is the valid range 0 to count-1 for every
                ' PolicyIndex argument.
                CountPasswordPolicies = AllPasswordPolicies(ParentGUID, Index).Count
            End Function

            Public Function CountPasswordPolicies(ByVal TemplateFieldGUID As Guid) As Integer
                CountPasswordPolicies = AllPasswordPolicies(TemplateFieldGUID).Count
            End Function


            ''' <summary>
            ''' Appends a policy row without checking whether one already exists at CharIndex. With
            ''' duplicates, the character-index lookups below act on the first in document order.
            ''' This overload writes no SpecifiedCharacters attribute.
            ''' </summary>
            Public Sub AddPolicy(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CharPolicy As CharacterPolicyType, ByVal CharIndex As Integer)
                Dim attrNode As XmlNode
                Dim PolicyNode As XmlNode = xmldoc.CreateNode(XmlNodeType.Element, "Row", "")

                ' Create Row Type of fieldData
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "Type", "")
                ' CInt makes the stored text numeric so it matches the Type filters used by the
                ' policy queries.
                attrNode.Value = CInt(FieldType.Policy)
                PolicyNode.Attributes.SetNamedItem(attrNode)

                ' Create character index
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "CharacterIdx", "")
                attrNode.Value = CStr(CharIndex)
                PolicyNode.Attributes.SetNamedItem(attrNode)

                ' Create Data type
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "CharacterPolicyType", "")
                ' The enum is stored as numeric text, so CharacterMustBeDigit becomes "1", and the
                ' getters cast it back with CInt.
                attrNode.Value = CharPolicy
                PolicyNode.Attributes.SetNamedItem(attrNode)

                'Create the Command property of the node
                AllPasswordFields(ParentGUID).Item(Index).AppendChild(PolicyNode)

            End Sub

            ''' <summary>
            ''' Same as the four-argument AddPolicy but also stores SpecifiedCharacters, which the
            ''' getters by policy or character index require.
            ''' </summary>
            Public Sub AddPolicy(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CharPolicy As CharacterPolicyType, ByVal CharIndex As Integer, ByVal SpecifiedCharacters As String)
                Dim attrNode As XmlNode
                Dim PolicyNode As XmlNode = xmldoc.CreateNode(XmlNodeType.Element, "Row", "")

                ' Create Row Type of fieldData
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "Type", "")
                attrNode.Value = CInt(FieldType.Policy)
                PolicyNode.Attributes.SetNamedItem(attrNode)

                ' Create character index
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "CharacterIdx", "")
                attrNode.Value = CStr(CharIndex)
                PolicyNode.Attributes.SetNamedItem(attrNode)

                ' Create Data type
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "CharacterPolicyType", "")
                attrNode.Value = CharPolicy
                PolicyNode.Attributes.SetNamedItem(attrNode)

                ' Create Data type
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "SpecifiedCharacters", "")
                attrNode.Value = SpecifiedCharacters
                PolicyNode.Attributes.SetNamedItem(attrNode)

                'Create the Command property of the node
                AllPasswordFields(ParentGUID).Item(Index).AppendChild(PolicyNode)

            End Sub

            Public Sub AlterCharacterIndex(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CharIndex As Integer, ByVal NewCharIndex As Integer)
                ' Create is False, so only an existing CharacterIdx attribute is changed. The
                ' policy row is found by its old index.
                AlterCharacterPolicyAttribute(ParentGUID, "CharacterIdx", Index, CharIndex, CStr(NewCharIndex), False)
            End Sub

            Public Sub AlterCharacterPolicyType(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CharIndex As Integer, ByVal CharPolicy As CharacterPolicyType)
                AlterCharacterPolicyAttribute(ParentGUID, "CharacterPolicyType", Index, CharIndex, CStr(CharPolicy), False)
            End Sub

            Public Sub AlterCharacterPolicySpecifiedCharacters(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CharIndex As Integer, ByVal SpecifiedCharacters As String)
                ' Create is True, so a policy row added by the four-argument AddPolicy gains the
                ' SpecifiedCharacters attribute here.
                AlterCharacterPolicyAttribute(ParentGUID, "SpecifiedCharacters", Index, CharIndex, SpecifiedCharacters, True)
            End Sub

            ''' <summary>
            ''' Finds the first policy row of the indexed password field whose CharacterIdx equals
            ''' CharIndex. If there is none, Item(0) is Nothing and the call fails, so callers
            ''' should check CharacterHasPolicy first. A missing attribute is added and then set
            ''' only when Create is True. Otherwise the method ends without any change.
            ''' </summary>
            Private Sub AlterCharacterPolicyAttribute(ByVal ParentGUID As Guid, ByVal AttributeName As String, ByVal Index As Integer, ByVal CharIndex As Integer, ByVal Value As String, ByVal Create As Boolean)
                ' Set the policy row node to alter
                Dim PolicyNode As XmlNode = AllPasswordFields(ParentGUID).Item(Index)
                ' Set the attribute row node to alter
                Dim attrNode As XmlNode = PolicyNode.SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "' and @CharacterIdx='" & CharIndex & "']").Item(0)
                ' If attribute node (CharacterIndex) doesn't exist then return
                If attrNode.Attributes.GetNamedItem(AttributeName) Is Nothing Then
                    If Create Then
                        Dim NewAttrNode As XmlNode = xmldoc.CreateNode(XmlNodeType.Attribute, AttributeName, "")
                        attrNode.Attributes.SetNamedItem(NewAttrNode)
                    Else
                        Exit Sub
                    End If
                End If
                ' Reached only when the attribute already existed or was just created above.
                attrNode.Attributes.GetNamedItem(AttributeName).Value = Value
            End Sub

            ' Returns a string value of the character policy type enumerator argument 
            ' Retrieves the character policy string based on character policy index
            Public Function GetCharacterPolicyTypeString(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal PolicyIndex As Integer) As String
                ' Reads the policy row's numeric type and returns its resource text through
                ' CharacterPolicyTypeString. PolicyIndex is a position among policy rows, not a
                ' character index.
                Dim CharacterPolicyType As CharacterPolicyType = CInt(AllPasswordPolicies(ParentGUID, Index).Item(PolicyIndex).Attributes.GetNamedItem("CharacterPolicyType").Value)
                Dim CharIndex As Integer = CInt(AllPasswordPolicies(ParentGUID, Index).Item(PolicyIndex).Attributes.GetNamedItem("CharacterIdx").Value)
                GetCharacterPolicyTypeString = CharacterPolicyTypeString(CharacterPolicyType)
            End Function

            ''' <summary>
            ''' Looks up the display text under a key equal to the member name. Undefined has no
            ''' case, so it returns Nothing.
            ''' </summary>
            Public Function CharacterPolicyTypeString(ByVal CharPolicy As CharacterPolicyType) As String
                Dim PolicyText As String
                Select Case CharPolicy
                    Case CharacterPolicyType.CharacterCanBeAnything
                        PolicyText = res.GetString("CharacterCanBeAnything")
                    Case CharacterPolicyType.CharacterCanNotBeOneOfTheseSpecifiedCharacters
                        PolicyText = res.GetString("CharacterCanNotBeOneOfTheseSpecifiedCharacters")
                    Case CharacterPolicyType.CharacterMustBeCapitalLetter
                        PolicyText = res.GetString("CharacterMustBeCapitalLetter")
                    Case CharacterPolicyType.CharacterMustBeDigit
                        PolicyText = res.GetString("CharacterMustBeDigit")
                    Case CharacterPolicyType.CharacterMustBeEitherDigitOrLetter
                        PolicyText = res.GetString("CharacterMustBeEitherDigitOrLetter")
                    Case CharacterPolicyType.CharacterMustBeLetter
                        PolicyText = res.GetString("CharacterMustBeLetter")
                    Case CharacterPolicyType.CharacterMustBeLowercaseLetter
                        PolicyText = res.GetString("CharacterMustBeLowercaseLetter")
                    Case CharacterPolicyType.CharacterMustBeOneOfTheseSpecifiedCharacters
                        PolicyText = res.GetString("CharacterMustBeOneOfTheseSpecifiedCharacters")
                End Select
                CharacterPolicyTypeString = PolicyText
            End Function

            Public Sub DeleteAllPolicies(ByVal ParentGUID As Guid, ByVal Index As Integer)
                Dim PolicyNodes As XmlNodeList
                ' Removes every policy row except those whose CharacterIdx is CharacterIndexNull.
                ' For example, with rows at indexes 0, 3 and -1, rows 0 and 3 are removed and -1
                ' is kept. Illegal-word rows are left alone.
                PolicyNodes = AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "' and @CharacterIdx!='" & CharacterIndexNull & "']")
                Dim i As Integer
                For i = 0 To PolicyNodes.Count - 1
                    PolicyNodes.Item(i).ParentNode.RemoveChild(PolicyNodes.Item(i))
                Next
            End Sub

            ''' <summary>
            ''' Requires an existing policy at CharIndex. The value is stored as numeric text, as
            ''' AddPolicy does.
            ''' </summary>
            Public Sub SetCharacterPolicyType(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CharIndex As Integer, ByVal Value As CharacterPolicyType)
                ' To return character policy at specified character index
                Dim attrNode As XmlNode = AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "' and @CharacterIdx='" & CharIndex & "']").Item(0).Attributes.GetNamedItem("CharacterPolicyType")
                attrNode.Value = CInt(Value)
            End Sub

            Public Function CharacterHasPolicy(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CharIndex As Integer) As Boolean
                ' Returns True when at least one policy row has this CharIndex. Duplicates do not
                ' change the answer.
                If AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "' and @CharacterIdx='" & CharIndex & "']").Count = 0 Then
                    Return False
                Else
                    Return True
                End If
            End Function

            Public Function IllegalWordExists(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Word As String) As Boolean
                ' XPath equality is exact and case-sensitive, unlike ContainsIllegalWord. With
                ' "Secret" stored, "secret" returns False here.
                If AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.IllegalWord) & "' and @Word='" & Word & "']").Count = 0 Then
                    Return False
                Else
                    Return True
                End If
            End Function

            ''' <summary>
            ''' Checks whether any illegal word of the field with this GUID appears anywhere inside
            ''' InText. It returns False at once when the text is empty or the field has no words.
            ''' </summary>
            Public Function ContainsIllegalWord(ByVal TemplateFieldGUID As Guid, ByVal InText As String) As Boolean
                Dim IllegalWordCollection As XmlNodeList = xmldoc.SelectSingleNode("//Row[@GUID='" & TemplateFieldGUID.ToString & "']").SelectNodes("Row[@Type='" & CInt(FieldType.IllegalWord) & "']")
                If IllegalWordCollection.Count = 0 Or InText.Length = 0 Then
                    Return False
                Else
                    Dim IllegalWordNode As XmlNode
                    Dim IllegalWord As String

                    For Each IllegalWordNode In IllegalWordCollection
                        IllegalWord = IllegalWordNode.Attributes.GetNamedItem("Word").Value
                        ' CompareMethod.Text makes the match case-insensitive. The word "pass" in
                        ' "MyPassword1" is found at position 3, so the result is True. An empty
                        ' stored word makes InStr return 1, which matches any non-empty text.
                        If InStr(InText, IllegalWord, CompareMethod.Text) > 0 Then
                            Return True
                        End If
                    Next
                    Return False
                End If

            End Function
            ''' <summary>
            ''' Appends without a duplicate check, so callers can use IllegalWordExists first. These
            ''' rows sit beside the policy rows and are told apart by Type.
            ''' </summary>
            Public Sub AddIllegalWord(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Word As String)
                Dim attrNode As XmlNode
                Dim IllegalWordNode As XmlNode = xmldoc.CreateNode(XmlNodeType.Element, "Row", "")
                ' Create Row Type of fieldData
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "Type", "")
                attrNode.Value = CInt(FieldType.IllegalWord)
                IllegalWordNode.Attributes.SetNamedItem(attrNode)
                ' Create Data type
                attrNode = xmldoc.CreateNode(XmlNodeType.Attribute, "Word", "")
                attrNode.Value = Word
                IllegalWordNode.Attributes.SetNamedItem(attrNode)
                'Create the Command property of the node
                AllPasswordFields(ParentGUID).Item(Index).AppendChild(IllegalWordNode)
            End Sub
            ''' <summary>
            ''' Removes every row holding exactly this word, so duplicates are removed together.
            ''' </summary>
            Public Sub DeleteIllegalWord(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal Word As String)
                ' Retrieve all illegal words
                Dim XMLNodes As XmlNodeList = AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.IllegalWord) & "' and @Word='" & Word & "']")
                Dim i As Integer
                For i = 0 To XMLNodes.Count - 1
                    Me.AllPasswordFields(ParentGUID).Item(Index).RemoveChild(XMLNodes.Item(i))
                Next
            End Sub

            Public Sub DeleteAllIllegalWords(ByVal ParentGUID As Guid, ByVal Index As Integer)
                Dim i As Integer
                ' For evaluates the upper bound once, and each pass re-queries the list and
                ' removes its first remaining word. With 3 words, passes 0, 1 and 2 each remove
                ' Item(0), which empties the list.
                For i = 0 To AllIllegalWords(ParentGUID, Index).Count - 1
                    AllIllegalWords(ParentGUID, Index).Item(0).ParentNode.RemoveChild(AllIllegalWords(ParentGUID, Index).Item(0))
                Next
            End Sub

            ' Retrieves all illegal words for specified field index
            Private Function AllIllegalWords(ByVal ParentGUID As Guid, ByVal Index As Integer) As XmlNodeList
                ' Illegal-word rows are direct children of the password field with Type equal to
                ' FieldType.IllegalWord's number. IllegalWordIndex values are positions in this
                ' list.
                Return AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.IllegalWord) & "']")
            End Function

            Public Function GetIllegalWord(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal IllegalWordIndex As Integer) As String
                ' IllegalWordIndex runs from 0 to CountIllegalWords minus 1, in the order the
                ' words were added.
                Return AllIllegalWords(ParentGUID, Index).Item(IllegalWordIndex).Attributes.GetNamedItem("Word").Value
            End Function

            Public Function CountIllegalWords(ByVal ParentGUID As Guid, ByVal Index As Integer) As Integer
                Return AllIllegalWords(ParentGUID, Index).Count
            End Function

            ' Retrieve Character policy array
            ' Retrieves the character policy type based on character policy index
            Public Function GetCharacterPolicyTypeByPolicyIndex(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal PolicyIndex As Integer) As CharacterPolicyType
                ' PolicyIndex counts policy rows in the order they were added. After AddPolicy for
                ' character 5 and then character 2, PolicyIndex 0 refers to character 5.
                Return CInt(AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "']").Item(PolicyIndex).Attributes.GetNamedItem("CharacterPolicyType").Value)
            End Function

            Public Function GetCharacterPolicyTypeByPolicyIndex(ByVal TemplateFieldGUID As Guid, ByVal PolicyIndex As Integer) As CharacterPolicyType
                ' Same lookup by policy position for a field found by GUID at any depth.
                Return CInt(xmldoc.SelectSingleNode("//Row[@GUID='" & TemplateFieldGUID.ToString & "']").SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "']").Item(PolicyIndex).Attributes.GetNamedItem("CharacterPolicyType").Value)
            End Function

            ''' <summary>
            ''' Looks up by the CharacterIdx attribute rather than by position. SelectSingleNode
            ''' takes the first match, and a missing policy fails the call.
            ''' </summary>
            Public Function GetCharacterPolicyTypeByCharacterIndex(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CharIndex As Integer) As CharacterPolicyType
                ' To return character policy at specified character index
                Return CInt(AllPasswordFields(ParentGUID).Item(Index).SelectSingleNode("Row[@Type='" & CInt(FieldType.Policy) & "' and @CharacterIdx='" & CharIndex & "']").Attributes.GetNamedItem("CharacterPolicyType").Value)
            End Function

            ' Retrieve character index array
            ' Returns characterIndex based from policyindex
            Public Function GetCharacterIndexByPolicyIndex(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal PolicyIndex As Integer) As Integer
                ' Returns the character position that a policy index refers to, linking the two
                ' numbering schemes. With the example above, PolicyIndex 1 returns 2.
                GetCharacterIndexByPolicyIndex = CInt(AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "']").Item(PolicyIndex).Attributes.GetNamedItem("CharacterIdx").Value)
            End Function

            Public Function GetCharacterIndexByPolicyIndex(ByVal TemplateFieldGUID As Guid, ByVal PolicyIndex As Integer) As Integer
                ' Same conversion for a field found by GUID at any depth.
                GetCharacterIndexByPolicyIndex = CInt(xmldoc.SelectSingleNode("//Row[@GUID='" & TemplateFieldGUID.ToString & "']").SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "']").Item(PolicyIndex).Attributes.GetNamedItem("CharacterIdx").Value)
            End Function


            ' Retrieve specified characters string
            Public Function GetSpecifiedCharactersByCharacterIndex(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CharIndex As Integer) As String
                ' To return character policy at specified character index
                GetSpecifiedCharactersByCharacterIndex = AllPasswordFields(ParentGUID).Item(Index).SelectSingleNode("Row[@Type='" & CInt(FieldType.Policy) & "' and @CharacterIdx='" & CharIndex & "']").Attributes.GetNamedItem("SpecifiedCharacters").Value

            End Function

            ''' <summary>
            ''' The policy row must carry SpecifiedCharacters, which only the five-argument
            ''' AddPolicy or AlterCharacterPolicySpecifiedCharacters writes. Otherwise GetNamedItem
            ''' returns Nothing and reading Value fails.
            ''' </summary>
            Public Function GetSpecifiedCharactersByPolicyIndex(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal PolicyIndex As Integer) As String
                GetSpecifiedCharactersByPolicyIndex = AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "']").Item(PolicyIndex).Attributes.GetNamedItem("SpecifiedCharacters").Value
            End Function

            Public Function GetSpecifiedCharactersByPolicyIndex(ByVal TemplateFieldGUID As Guid, ByVal PolicyIndex As Integer) As String
                ' Same requirement as the index-based overload, for a field found by GUID.
                GetSpecifiedCharactersByPolicyIndex = xmldoc.SelectSingleNode("//Row[@GUID='" & TemplateFieldGUID.ToString & "']").SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "']").Item(PolicyIndex).Attributes.GetNamedItem("SpecifiedCharacters").Value
            End Function

            ' Delete character policy node based on character index
            Public Sub DeleteCharacterPolicyByPolicyIndex(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal PolicyIndex As Integer)
                ' Removing a row shifts the policy index of every later policy down by one, while
                ' character indexes stay unchanged.
                Dim PolicyNode As XmlNode = AllPasswordFields(ParentGUID).Item(Index).SelectNodes("Row[@Type='" & CInt(FieldType.Policy) & "']").Item(PolicyIndex)
                PolicyNode.ParentNode.RemoveChild(PolicyNode)
            End Sub

            Public Sub DeleteCharacterPolicyByCharacterIndex(ByVal ParentGUID As Guid, ByVal Index As Integer, ByVal CharIndex As Integer)
                ' Removes only the first policy at CharIndex. If there is none, SelectSingleNode
                ' gives Nothing and the call fails.
                Dim PolicyNode As XmlNode = AllPasswordFields(ParentGUID).Item(Index).SelectSingleNode("Row[@Type='" & CInt(FieldType.Policy) & "' and @CharacterIdx='" & CharIndex & "']")
                PolicyNode.ParentNode.RemoveChild(PolicyNode)
            End Sub

            ''' <summary>
            ''' Stored by number in the CharacterPolicyType attributes, from CharacterCanBeAnything
            ''' = 0 to Undefined = 8, so reordering or inserting members changes the meaning of
            ''' saved data. Undefined has no resource text in CharacterPolicyTypeString.
            ''' </summary>
            Public Enum CharacterPolicyType
                CharacterCanBeAnything
                CharacterMustBeDigit
                CharacterMustBeLetter
                CharacterMustBeCapitalLetter
                CharacterMustBeLowercaseLetter
                CharacterMustBeEitherDigitOrLetter
                CharacterMustBeOneOfTheseSpecifiedCharacters
                CharacterCanNotBeOneOfTheseSpecifiedCharacters
                Undefined
            End Enum

            ''' <summary>
            ''' Stored both by number (SetPolicyType) and by name (AddRow). Reordering members
            ''' changes what numeric data means, and each new member needs cases in both
            ''' PolicyTypeString and PolicyTypeEnum.
            ''' </summary>
            Public Enum PolicyType
                NoCharacterRestrictions
                OnlyDigits
                OnlyLetters
                OnlyCapitalLetters
                OnlyLowercaseLetters
                OnlyLettersAndDigits
                AdvancedPolicies
                DynamicPassword
            End Enum

        End Class

    End Class
End Class
