Imports Dorvator.Data.DataStorage

''' <summary>
''' Builds what the program builds before it opens an entry: a storage with a template, and an
''' entry of that template in the default folder.
''' </summary>
Friend Module Sheets
    Friend ReadOnly AppInfo As New Dorvator.Application.Information("Password Manager", "1.0.0.0")

    Friend Function Template(ByVal DS As PasswordStorage, ByVal ParamArray Fields As PasswordStorage.FieldType()) As Guid
        Dim TemplateGuid As Guid = DS.AddTemplateRow()
        DS.TemplateName("", TemplateGuid) = "Test"
        For i As Integer = 0 To Fields.Length - 1
            DS.Fields.AddRow(TemplateGuid, "Field" & i, "", Fields(i), 0, 100, PasswordStorage.Field.PolicyType.NoCharacterRestrictions, "")
        Next
        Return TemplateGuid
    End Function

    Friend Function Entry(ByVal DS As PasswordStorage, ByVal TemplateGuid As Guid) As Guid
        Return DS.AddPasswordRow("Entry", TemplateGuid, False, DS.Root.ChildNodes(1))
    End Function

    Friend Iterator Function All(Of T As Control)(ByVal Parent As Control) As IEnumerable(Of T)
        For Each Child As Control In Parent.Controls
            If TypeOf Child Is T Then Yield CType(Child, T)
            For Each Found As T In All(Of T)(Child)
                Yield Found
            Next
        Next
    End Function
End Module
