Imports LorroZo.TELTANORNetSHared.Common


Public NotInheritable Class SettingsMFDataTable
    'Defines a set of settings that will automatically create and fill a MasterfileDataTable object
    'This object is to be used with classes that implement the IMasterfileRetriever interface
    ' ReSharper disable once InconsistentNaming
    Public Enum SortChoice
        ' ReSharper disable once UnusedMember.Global
#Disable Warning CA1008 ' Enums should have zero value
        ''' <summary>
        ''' Ascending is 0, so it is the default for SortDirection and for any unassigned
        ''' SortChoice.
        ''' </summary>
        Ascending = 0
        ''' <summary>
        ''' Takes the value 1 implicitly, so reordering the members changes the stored numbers.
        ''' </summary>
        Decending
#Enable Warning CA1008 ' Enums should have zero value
    End Enum
#Disable Warning CA1008 ' Enums should have zero value
    Public Enum PadChoice
        ' ReSharper disable once UnusedMember.Global
        None = 0
        Left
        Right
    End Enum

#Enable Warning CA1008 ' Enums should have zero value


    ''' <summary>
    ''' Defaults to Nothing rather than an empty dictionary, so it must be checked before it is
    ''' read.
    ''' </summary>
    Public Property SelectionParms As Dictionary(Of String, Object) = Nothing

    Public Property targetObject As IMasterfileRetriever
    Public Property ReturnTheObject As Boolean = False
    Public Property ReturnObjectColumnName As String = ""

    'When the table is created is the server datatype to be matched
    'This will become the datatype of the column Item and ComboItem and the primary key
    Public Property ServerDataType As String = ""

    Public Property CreateDisplayColumn As Boolean = False
    Public Property CreatedDisplayColumnName As String = ""

    Public Property DisplaySeperator As String = ""

    Public Property DisplayColumn1Name As String = ""
    Public Property DisplayColumn1PadChoice As PadChoice = PadChoice.None
    ''' <summary>
    ''' Chr(32) is a space, so padding uses spaces unless another character is set.
    ''' </summary>
    Public Property DisplayColumn1PadCharacter As Char = Chr(32)
    Public Property DisplayColumn1PadLength As Integer = 0

    Public Property DisplayColumn2Name As String = ""
    Public Property DisplayColumn2PadChoice As PadChoice = PadChoice.None
    Public Property DisplayColumn2PadCharacter As Char = Chr(32)
    Public Property DisplayColumn2PadLength As Integer = 0

    ''' <summary>
    ''' Defaults to Nothing rather than an empty array.
    ''' </summary>
    Public Property FieldsToBeIncluded As String() = Nothing
    Public Property Sorted As Boolean = False
    Public Property SortColumn As String = ""
    Public Property SortDirection As SortChoice = SortChoice.Ascending

    Public Property IncludeBlankRow As Boolean = False
End Class
