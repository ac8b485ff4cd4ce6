Imports System.Drawing
Imports System.Windows.Forms

Public Class Utilities

#Region "History Class"
   Public Class History
      Private objColl() As Object
      Private currentPosition As Integer = -1

      Public Sub New(ByVal maxObjects As Integer)
            ' ReDim takes the upper bound, so New(10) gives 11 slots, indexes 0 to 10.
            ReDim objColl(maxObjects)
            For i As Integer = 0 To maxObjects - 1
                objColl(i) = Nothing
            Next
      End Sub

      'Puts an object into the collection
      Public Property data() As Object
         Set(ByVal Value As Object)
            If Value Is Nothing Then
               ' Nothing is never stored, so a Nothing slot always means no further redo point.
               Exit Property
            ElseIf currentPosition = objColl.Length - 1 Then
               'If the position is at the end of the array,
               'roll the array up, to drop item 1
               For i As Integer = 1 To objColl.Length - 1
                  ' When full, the oldest entry at index 0 is dropped. The position stays on the
                  ' last slot, which then takes the new value.
                  objColl(i - 1) = objColl(i)
               Next
            Else
               'If the cursor is not at the end of the array,
               'prepare the array to accept a new branching point
               currentPosition += 1
               'set all the objects beyond the current position to zero
               'which essentially clears the "future" undo points
               For i As Integer = currentPosition To objColl.Length - 1
                  ' Clearing starts at the slot about to be written. The Nothing slots mark where
                  ' redo stops, which nextObj and atEnd rely on.
                  objColl(i) = Nothing
               Next
            End If
            'Now you set the current cursor to the new value
            objColl.SetValue(Value, CurrentPosition)
         End Set
         Get
            If currentPosition = -1 Then Return Nothing
            Return objColl.GetValue(currentPosition)
         End Get
      End Property

      'Navigation methods
      Public Sub nextObj()
         If currentPosition = objColl.Length - 1 Then Exit Sub
         'At the end of the array already, exit
         If objColl(currentPosition + 1) Is Nothing Then Exit Sub
         'No more undo points, exit
         currentPosition += 1
      End Sub
      Public Sub prevObj()
         ' Never moves below 0, so the first stored value stays reachable.
         If currentPosition < 1 Then Exit Sub
         currentPosition -= 1
      End Sub

      'Current Position Properties
      'If at the start of a potential Undo, then any additional Undo don't exist
      Public ReadOnly Property atStart() As Boolean
         Get
            If currentPosition < 1 Then Return True
            Return False
         End Get
      End Property
      'If at the end of a potential Undo, then any additional Undo don't exist
      Public ReadOnly Property atEnd() As Boolean
         Get
            If currentPosition = objColl.Length - 1 Then Return True
            ' Before anything is stored this reads slot 0, which is Nothing, so atEnd is True.
            If objColl(currentPosition + 1) Is Nothing Then Return True
            Return False
         End Get
      End Property

   End Class
#End Region

#Region "Date class"
   Public Class [Date]

      ''' <summary>
      ''' The unbracketed Date is the DateTime keyword, not this class. Expects "dd/mm/yyyy" with an
      ''' optional " hh:mm:ss". Missing parts or non-numeric text throw.
      ''' </summary>
      Public Shared Function ConvertFromStandard(ByVal StandardDate As String) As Date
         Dim MonthArray() As String = StandardDate.Split()
         Dim ddmmyyyyArray() As String = MonthArray(0).Split("/")
         Dim tempDate As Date
         If MonthArray.Length = 1 Then
            'Not including time information
            tempDate = New Date(ddmmyyyyArray(2), ddmmyyyyArray(1), ddmmyyyyArray(0))
            Return tempDate
         Else
            'Including Time information
            Dim hhmmssArray() As String = MonthArray(1).Split(":")
            tempDate = New Date(ddmmyyyyArray(2), ddmmyyyyArray(1), ddmmyyyyArray(0), hhmmssArray(0), hhmmssArray(1), hhmmssArray(2))
            Return tempDate
         End If
      End Function

      'Returns the date in format: dd/mm/yyyy hh:mm:ss if the time is not 00:00:00
      '   otherwise return dd/mm/yyyy
      Public Shared Function ConvertToStandard(ByVal inDate As Date) As String
         With inDate
            Dim dd As String = .Day.ToString
            If dd.Length = 1 Then dd = "0" & dd
            Dim mm As String = .Month.ToString
            If mm.Length = 1 Then mm = "0" & mm
            Dim yyyy As String = .Year.ToString
            ' Short years are forced into the 2000s: year 5 gives "2005", 45 gives "2045", 123
            ' gives "2123".
            If yyyy.Length = 1 Then
               yyyy = "200" & yyyy
            ElseIf yyyy.Length = 2 Then
               yyyy = "20" & yyyy
            ElseIf yyyy.Length = 3 Then
               yyyy = "2" & yyyy
            End If
            Dim hh As String = .Hour.ToString
            If hh.Length = 1 Then hh = "0" & hh
            Dim mi As String = .Minute.ToString
            If mi.Length = 1 Then mi = "0" & mi
            Dim ss As String = .Second.ToString
            If ss.Length = 1 Then ss = "0" & ss
            Dim time As String = hh & ":" & mi & ":" & ss
            ' A value at exactly midnight loses its time part. ConvertFromStandard still reads it
            ' back as midnight.
            If time = "00:00:00" Then
               Return dd & "/" & mm & "/" & yyyy
            Else
               Return dd & "/" & mm & "/" & yyyy & " " & time
            End If
         End With
      End Function

      Public Shared ReadOnly Property Now() As String
         Get
            Return ConvertToStandard(System.DateTime.Now)
         End Get
      End Property
   End Class
#End Region

#Region " Assembly "
    Public Class Assembly

        Public Shared Function Version(ByRef AssemblyRef As System.Reflection.Assembly) As String
            Dim Name As String = AssemblyRef.FullName
            Dim Index As Integer = InStr(Name, "Version=")
            Dim VersionStart As Integer = Index + "Version=".Length
            Dim VersionText As String = Nothing
            If Index > 0 And Name.Length > VersionStart Then
                Dim VersionFinish As Integer = InStr(VersionStart, Name, ",")
                If VersionFinish > VersionStart Then
                    VersionText = Name.Substring(VersionStart - 1, VersionFinish - VersionStart)
                End If
            End If
            Return VersionText
        End Function

    End Class
#End Region

#Region " File "
    Public Class File

        Public Shared Function GetFilenameFromPath(ByVal FullPath As String) As String
            Dim FilenameArray() As String = FullPath.Split("\")
            ' A path with no backslash returns itself. A trailing backslash gives an empty string.
            If FilenameArray.Length < 1 Then Exit Function
            Dim Filename As String = FilenameArray(FilenameArray.Length - 1)
            Return Filename
        End Function
    End Class
#End Region

#Region " String "
   ''' <summary>
   ''' Collection of functions that perfrom operations on ant string types or HTML elements
   ''' </summary>
      Public Class [String]

      Public Shared Function TrimCenter(ByVal MyString As String, ByVal MaxNumberOfChars As Integer) As String
            If MyString.Length > MaxNumberOfChars + 3 And MaxNumberOfChars > 1 Then
                ' The division gives a Double that rounds to even when passed to Substring. Max 5
                ' keeps 2 chars each side, Max 7 keeps 4. A 20-char string with Max 10 becomes 5 +
                ' "..." + 5.
                Return MyString.Substring(0, MaxNumberOfChars / 2) & "..." & MyString.Substring(MyString.Length - MaxNumberOfChars / 2)
            Else
                Return MyString
            End If
        End Function

        Public Shared Function [Boolean](ByVal Value As Boolean) As String
            If Value = True Then
                Return "True"
            Else
                Return "False"
            End If
        End Function

        Public Shared Function ToBoolean(ByVal Value As String) As Boolean
            Select Case Value.ToLower
                Case "true"
                    Return True
                Case "false"
                    Return False
                Case "-1"
                    Return True
                Case "1"
                    Return True
                Case "0"
                    Return False
                Case Else
                    ' Any other text, such as "yes", raises an error instead of returning.
                    Err.Raise(&H80040105)
            End Select
        End Function

        Public Shared Function InsertVariables(ByVal InString As String, ByVal Variables() As String) As String
            Dim OutString As String = InString
            ' Runs from the highest index down so "%10" is replaced before "%1" can eat its
            ' prefix.
            For i As Integer = Variables.Length - 1 To 0 Step -1
                OutString = OutString.Replace("%" & i, Variables(i))
            Next
            Return OutString
        End Function

   End Class
#End Region

#Region " Validation "
   ''' <summary>
   ''' Collection of Functions that perfrom validation on variables casue they came from ouside 
   ''' clients.  Always validate any informaton that can corupt the database or
   ''' cause injection invuls
   ''' </summary>
   Public Class Validate

      Public Shared Function IsGuid(ByRef Value As Object) As Boolean
         Try
            Dim Result As New System.Guid(Value.ToString)
            Return True
         Catch ex As Exception
            Return False
         End Try
      End Function

      Public Shared Function IsInteger(ByRef Value As Object) As Boolean
         Try
            Dim tempInteger As Integer = Value
            ' Comparing against the converted text rejects values that change on conversion, such
            ' as "007" or "3.7" (which becomes 4).
            If Value.ToString = tempInteger.ToString Then
               Return True
            Else
               Return False
            End If
         Catch ex As Exception
            ' Nothing also ends here, through the ToString call.
            Return False
         End Try
      End Function

      Public Shared Function IsInteger(ByRef Value As Object, ByVal Minimum As Integer, ByVal Maximum As Integer) As Boolean
         Try
            Dim tempInteger As Integer = Value
            If Value.ToString = tempInteger.ToString Then
               If tempInteger < Minimum Or tempInteger > Maximum Then Return False
               Return True
            Else
               Return False
            End If
         Catch ex As Exception
            Return False
         End Try
      End Function

      Public Shared Function IsDouble(ByRef Value As Object) As Boolean
         Try
            Dim tempValue As Double = Value
            ' Compared using current-culture text, so "1.50" returns False.
            If Value.ToString = tempValue.ToString Then
               Return True
            Else
               Return False
            End If
         Catch ex As Exception
            Return False
         End Try
      End Function

        Public Shared Function IsIP(ByRef Value As Object) As Boolean
            Dim StringArray() As String = Value.ToString.Split(".")
            If StringArray.Length = 4 Then
                For Each Part As String In StringArray
                    ' Each part must be the plain form of 0 to 255, so "01" or an empty part
                    ' fails.
                    If Not IsInteger(Part, 0, 255) Then Return False
                Next
                Return True
            Else
                Return False
            End If
        End Function

      Public Shared Function PrepareSQLTextVariable(ByRef SQLString As String, ByVal MaxLength As Integer) As String
         ' Quotes are doubled before the cut, so the cut can split a "''" pair. "ab'" with
         ' MaxLength 3 becomes "ab''", then "ab'". The odd trailing quote is then dropped, giving
         ' "ab", one shorter than MaxLength.
         Dim workingSQL As String = Left(Replace(SQLString, "'", "''"), MaxLength)
         Dim trailingQuotes As Integer = workingSQL.Length - workingSQL.TrimEnd("'"c).Length
         If trailingQuotes Mod 2 = 1 Then
            'Remove last "'" If it is not part of "''" at the end
            workingSQL = workingSQL.Substring(0, workingSQL.Length - 1)
         End If
         Return workingSQL
      End Function

      'Prepares an string for use in HTML
      Public Shared Function PrepareHTMLTextVariable(ByRef Text As String) As String
         Dim workingText As String = Text.Replace("&", "&amp;")
         workingText = workingText.Replace("<", "&lt;")
         workingText = workingText.Replace("""", "&#34;")
         workingText = workingText.Replace("'", "&#39;")
         ' "<" is encoded before newlines become "<br/>", so the inserted tag stays intact. Only
         ' Chr(10) is replaced, so a carriage return is kept.
         workingText = workingText.Replace(Chr(10).ToString, "<br/>")
         ' Colon goes last because none of the entities added above contain one.
         workingText = workingText.Replace(":", "&#58;")
         Return workingText
      End Function

   End Class
#End Region

#Region "Graphics"
   Public Class Graphics

      ''' <summary>
      ''' Converts a value in Points to Pixels
      ''' </summary>
      ''' <param name="InControl">This will be the primary Control that the value will be used on. </param>
      Public Shared Overloads Function ConvertFromPointsToPixels(ByVal Value As Single, ByRef InControl As Control) As Object
         Dim g As Drawing.Graphics
         g = InControl.CreateGraphics
         Try
            ' One point is 1/72 inch. At 96 dpi, 12 points gives 16 pixels.
            Return Value / 72 * (g.DpiY)
         Finally
            g.Dispose()
         End Try
      End Function

      'Simple function to add all the FontFamilies to any Combo
      Public Shared Sub AddAvailableFontFamiliesToComboBox(ByRef Combo As ComboBox)
         Dim llNames As Integer, intCount As Integer
         ' get the LCID of the current culture
         llNames = System.Threading.Thread.CurrentThread().CurrentCulture.LCID
         'For each Font Famil that is availible on this computer
         'Now add the correct font name to the list
         For intCount = 0 To FontFamily.Families.Length - 1
            ' The culture's LCID asks for each family name in the current language.
            Combo.Items.Add(FontFamily.Families(intCount).GetName(llNames))
         Next
      End Sub

   End Class
#End Region

End Class
