Partial Public Class DataStorage

#Region "SimpleStorage structure"
    ''' <summary>
    ''' Holds a long and a short name that only the constructor sets; the constructor takes the long
    ''' name first.
    ''' </summary>
    Public Class SimpleStorage
        Private myShortName As String
        Private myLongName As String

        Public Sub New(ByVal strLongName As String, ByVal strShortName As String)
            myShortName = strShortName
            myLongName = strLongName
        End Sub

        Public ReadOnly Property ShortName() As String
            Get
                Return myShortName
            End Get
        End Property

        Public ReadOnly Property LongName() As String
            Get
                Return myLongName
            End Get
        End Property

        ''' <summary>
        ''' The short name comes first here, e.g. New SimpleStorage("English", "en") displays as "en
        ''' - English".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.ShortName & " - " & Me.LongName
        End Function
    End Class
#End Region

End Class
