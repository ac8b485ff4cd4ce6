' Reads and updates a block of options held in an XML file for one application revision. A
' constructor loads the file and keeps the Options element whose Version attribute matches the
' revision. Every property and function then reads Option children of that element, either by
' zero-based position or by Name attribute, and nested Option elements form a second level.
' SetOption edits only the in-memory document and sets HasChanged, and Save writes the whole
' document back to the same path only while that flag is set. Most members catch their own errors
' and pass them to ErrorHandler.ShowDialog, after which a function falls through and returns its
' type's default value.
Imports System.Xml
Imports Dorvator.Error


Public Class [Option]
    ''' <summary>
    ''' XML file handler for options
    ''' </summary>
    Public Class OptionHandler
        ''' <summary>
        ''' Holds the whole loaded file; SetOption edits it in place and Save writes it out, so
        ''' every member shares this one copy.
        ''' </summary>
        Dim XMLDoc As New XmlDocument
        ''' <summary>
        ''' The selected Options element; all lookups are relative to it, so a constructor must set
        ''' it before any other member can work.
        ''' </summary>
        Dim OptionsNode As XmlNode
        ''' <summary>
        ''' Path used both for loading and for Save, and also passed into error arguments.
        ''' </summary>
        Dim FileName As String

        Dim AppInfo As Dorvator.Application.Information
        ''' <summary>
        ''' Assigned only by the three-argument constructor; Name, OptionDescription and
        ''' SubOptionDescription look up strings through it.
        ''' </summary>
        Dim Res As Dorvator.Globalization.Language.Resource

        ''' <summary>
        ''' Set by SetOption and cleared by a successful Save; because it is public, callers may
        ''' also read it or set it to force or skip a write.
        ''' </summary>
        Public HasChanged As Boolean = False

        ''' <summary>
        ''' Initialize OptionsHandler
        ''' </summary>
        ''' <param name="ApplicationInformation">Application.Information</param>
        ''' <param name="XMLfile">Path to XML file</param>
        Public Sub New(ByVal ApplicationInformation As Dorvator.Application.Information, _
        ByVal XMLfile As String)
            AppInfo = ApplicationInformation
            FileName = XMLfile

            Try
                ' With no resolver, Load does not fetch external DTDs or entities referenced by
                ' the file.
                XMLDoc.XmlResolver = Nothing
                XMLDoc.Load(FileName)
                ' Picks the first Options element under Root whose Version equals the revision,
                ' e.g. Revision 7 gives /Root/Options[@Version='7'].
                OptionsNode = XMLDoc.SelectSingleNode("/Root/Options[@Version='" & AppInfo.Revision & "']")
                ' Error number vbObjectError + 3 carries the file name and revision; Split on
                ' commas yields two arguments, e.g. {"opt.xml", "7"}, but a path containing a
                ' comma splits into more.
                If OptionsNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 3, Split(FileName & "," & AppInfo.Revision, ","))
            Catch ex As Exception
                ' Any load or parse failure lands here, leaving OptionsNode unset.
                ErrorHandler.ShowDialog()
            End Try
        End Sub

        ''' <summary>
        ''' Initialize OptionsHandler
        ''' </summary>
        ''' <param name="ApplicationInformation">Application.Information</param>
        ''' <param name="XMLfile">Path to XML file</param>
        ''' <param name="InResource">Language.Resource for resources</param>
        Public Sub New(ByVal ApplicationInformation As Dorvator.Application.Information, _
        ByVal XMLfile As String, _
        ByVal InResource As Dorvator.Globalization.Language.Resource)
            AppInfo = ApplicationInformation
            FileName = XMLfile

            Try
                XMLDoc.XmlResolver = Nothing
                XMLDoc.Load(FileName)
                OptionsNode = XMLDoc.SelectSingleNode("/Root/Options[@Version='" & AppInfo.Revision & "']")
                If OptionsNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 3, Split(FileName & "," & AppInfo.Revision, ","))
                ' If Load or the selection throws, this line is skipped and Res stays unset.
                Res = InResource
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Sub

        ''' <summary>
        ''' Name of option. Resource string.
        ''' </summary>
        ReadOnly Property Name() As String
            Get
                Try
                    ' Looks up the resource key "Name", not the XML Name attribute; returns
                    ' Nothing after the dialog on failure.
                    Return Res.GetString("Name")
                Catch ex As Exception
                    ErrorHandler.ShowDialog()
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Filename of resource file. "ResourceFile" attribute.
        ''' </summary>
        ReadOnly Property ResourceFile() As String
            Get
                ' GetNamedItem returns Nothing when the attribute is absent, so reading .Value
                ' then throws; this property has no Try, so that exception reaches the caller.
                Return OptionsNode.Attributes.GetNamedItem("ResourceFile").Value
            End Get
        End Property

        ''' <summary>
        ''' Type of control. "Type" attribute.
        ''' </summary>
        ReadOnly Property Type() As String
            Get
                ' Reads the Options element's own Type attribute, whereas PublicOptionType reads
                ' the attribute on a single Option; like ResourceFile, exceptions here reach the
                ' caller.
                Return OptionsNode.Attributes.GetNamedItem("Type").Value
            End Get
        End Property

        ''' <summary>
        ''' Number of options
        ''' </summary>
        ReadOnly Property Length() As Integer
            Get
                Try
                    ' Counts only direct Option children; nested Option elements are counted by
                    ' CountSubOptions. Valid indexes for the index-based members run from 0 to
                    ' Length - 1.
                    Return OptionsNode.SelectNodes("Option").Count
                Catch ex As Exception
                    ErrorHandler.ShowDialog()
                End Try
            End Get
        End Property

        ''' <summary>
        ''' True if option is public. "Public" attribute.
        ''' </summary>
        Public Function IsPublic(ByVal Index As Integer) As Boolean
            Dim TestNode As XmlNode
            Try
                ' Item returns Nothing for an index outside 0 to Length - 1, so the following
                ' Attributes access throws and goes to the Catch.
                TestNode = OptionsNode.SelectNodes("Option").Item(Index).Attributes.GetNamedItem("Public")
                If TestNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 4, Split("Public," & FileName, ","))
                Return IIf(TestNode.Value, "1", "0")
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Function

        ''' <summary>
        ''' Description of option (for public options). "Description" attribute.
        ''' </summary>
        Public Function OptionDescription(ByVal Index As Integer) As String
            Dim TestNode As XmlNode
            Try
                TestNode = OptionsNode.SelectNodes("Option").Item(Index).Attributes.GetNamedItem("Description")
                If TestNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 4, Split("Description," & FileName, ","))
                ' The attribute holds a resource key, not display text; the text returned comes
                ' from Res.
                Return Res.GetString(TestNode.Value)
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Function

        ''' <summary>
        ''' Description of sub option (for public options). "Description" attribute.
        ''' </summary>
        Public Function SubOptionDescription(ByVal ParentIndex As Integer, ByVal SubIndex As Integer) As String
            Dim TestNode As XmlNode
            Try
                ' ParentIndex picks a top-level Option and SubIndex a direct Option child of it,
                ' both zero-based; e.g. (1, 0) is the first nested Option of the second top-level
                ' Option.
                TestNode = OptionsNode.SelectNodes("Option").Item(ParentIndex).SelectNodes("Option").Item(SubIndex).Attributes.GetNamedItem("Description")
                If TestNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 4, Split("Description," & FileName, ","))
                Return Res.GetString(TestNode.Value)
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Function

        ''' <summary>
        ''' Name of option. "Name" attribute.
        ''' </summary>
        Public Function OptionName(ByVal Index As Integer) As String
            Dim TestNode As XmlNode
            Try
                ' Returns the raw attribute text; this is the same name that GetOption(String) and
                ' SetOption match against.
                TestNode = OptionsNode.SelectNodes("Option").Item(Index).Attributes.GetNamedItem("Name")
                If TestNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 4, Split("Name," & FileName, ","))
                Return TestNode.Value
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Function

        ''' <summary>
        ''' Type of public option. "Type" attribute.
        ''' </summary>
        Public Function PublicOptionType(ByVal Index As Integer) As String
            Dim TestNode As XmlNode
            Try
                TestNode = OptionsNode.SelectNodes("Option").Item(Index).Attributes.GetNamedItem("Type")
                If TestNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 4, Split("Type," & FileName, ","))
                Return TestNode.Value
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Function

        ''' <summary>
        ''' Minimum value for numeric option. "Min" attribute.
        ''' </summary>
        Public Function Min(ByVal Index As Integer) As Integer
            Dim TestNode As XmlNode
            Try
                TestNode = OptionsNode.SelectNodes("Option").Item(Index).Attributes.GetNamedItem("Min")
                If TestNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 4, Split("Min," & FileName, ","))
                ' The attribute text is converted to Integer by Visual Basic's implicit
                ' conversion, so text that is not a number throws and the function returns 0 after
                ' the dialog.
                Return TestNode.Value
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Function

        ''' <summary>
        ''' Maximum value for numeric option. "Max" attribute.
        ''' </summary>
        Public Function Max(ByVal Index As Integer) As Integer
            Dim TestNode As XmlNode
            Try
                TestNode = OptionsNode.SelectNodes("Option").Item(Index).Attributes.GetNamedItem("Max")
                If TestNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 4, Split("Max," & FileName, ","))
                ' Same conversion as Min; the two values are read independently, and nothing here
                ' relates Max to Min.
                Return TestNode.Value
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Function

        ''' <summary>
        ''' Get option from file. Accesses "Value" attribute.
        ''' </summary>
        ''' <param name="Index">Index of option</param>
        Public Function GetOption(ByVal Index As Integer) As String
            Try
                Dim OptionNode As XmlNode = OptionsNode.SelectNodes("Option").Item(Index)
                ' A missing Value attribute makes GetNamedItem return Nothing, so the .Value read
                ' throws into the Catch and the function returns Nothing.
                Return OptionNode.Attributes.GetNamedItem("Value").Value
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Function

        ''' <summary>
        ''' Get option from file. Accesses "Value" attribute.
        ''' </summary>
        ''' <param name="name">Name of option as stored in "Name" attribute</param>
        Public Function GetOption(ByVal name As String) As String
            Dim TestNode As XmlNode
            Try
                ' Matches the first direct Option child whose Name attribute equals name; any
                ' later duplicates are ignored.
                TestNode = OptionsNode.SelectSingleNode("Option[@Name='" & name & "']")
                If TestNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 4, Split(name & "," & FileName, ","))
                Return TestNode.Attributes.GetNamedItem("Value").Value
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Function

        ''' <summary>
        ''' Sets value to an option. Uses "Value" attribute.
        ''' </summary>
        ''' <param name="name">Name of option as stored in "Name" attribute</param>
        ''' <param name="value">New value</param>
        Public Sub SetOption(ByVal name As String, ByVal value As String)
            Dim TestNode As XmlNode
            Try
                TestNode = OptionsNode.SelectSingleNode("Option[@Name='" & name & "']")
                If TestNode Is Nothing Then _
                ErrorHandler.Raise(vbObjectError + 4, Split(name & "," & FileName, ","))
                ' Changes only an existing Value attribute; the edit stays in memory until Save.
                TestNode.Attributes.GetNamedItem("Value").Value = value
                ' Marks the document as changed so Save will write it; this is reached only after
                ' the assignment succeeds.
                HasChanged = True
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Sub

        ''' <summary>
        ''' Gets subitem from dual-dimensional array. Uses "Value" attribute
        ''' </summary>
        ''' <param name="ParentIndex">Parent index</param>
        ''' <param name="SubIndex">Sub index</param>
        Public Function GetSubOption(ByVal ParentIndex As Integer, ByVal SubIndex As Integer) As String
            Try
                ' Uses the same two-level zero-based addressing as SubOptionDescription; an index
                ' out of range leads to the Catch.
                Dim OptionNode As XmlNode = OptionsNode.SelectNodes("Option").Item(ParentIndex).SelectNodes("Option").Item(SubIndex)
                Return OptionNode.Attributes.GetNamedItem("Value").Value
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        End Function

        ''' <summary>
        ''' Count the items in sub array
        ''' </summary>
        Public ReadOnly Property CountSubOptions(ByVal ParentIndex As Integer) As Integer
            Get
                Try
                    ' Counts direct Option children of the chosen top-level Option; returns 0
                    ' after the dialog if ParentIndex is out of range.
                    Return OptionsNode.SelectNodes("Option").Item(ParentIndex).SelectNodes("Option").Count
                Catch ex As Exception
                    ErrorHandler.ShowDialog()
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Save to file if value has changed
        ''' </summary>
        Public Sub [Save]()
            ' Without a prior successful SetOption, or a caller setting HasChanged, nothing is
            ' written.
            If HasChanged Then
                Try
                    ' Writes the entire document over FileName, not just the changed options.
                    XMLDoc.Save(FileName)
                    ' Cleared only after a successful write, so a failed Save leaves the flag set
                    ' and a later call tries again.
                    HasChanged = False
                Catch ex As Exception
                    ErrorHandler.ShowDialog()
                End Try
            End If
        End Sub

    End Class

End Class
