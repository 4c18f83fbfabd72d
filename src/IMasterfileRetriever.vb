''' <summary>
''' Both members take a DataFormatString. StringToObject returns the interface type, so callers
''' must cast the result back to the concrete class.
''' </summary>
Public Interface IMasterfileRetriever

    '*****************************************************************************
    '* Description:
    '* All classes that retrieve a single masterfile object from a CSF
    '* (Comma Separated File) must implement this interface to facilitate
    '* easy communication with the generic classes (like the DataController)
    '*
    '* Date          Reason
    '* 06/21/2007    New
    '*****************************************************************************

    'Returns the current class object which has been populate with data from a comma seperated string
    Function StringToObject(str As String, DataFormatString As String) As IMasterfileRetriever

    'Returns a comma seperate string that represents the current object
    Function ObjectToString(obj As IMasterfileRetriever, DataFormatString As String) As String

End Interface
