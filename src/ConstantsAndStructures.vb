Namespace Global.LorroZo.ConstantsAndStructures
    ''' <summary>
    ''' The enumerations that the library's files share.
    ''' </summary>
    Public Class TELTANOREnumerations
        ''' <summary>
        ''' The half of a packed byte that QSSHPNET's packed readers return.
        ''' </summary>
        Public Enum HP_Nibble
            Hi = 0
            Lo = 1
        End Enum

        ''' <summary>
        ''' The result of Math.Sign.
        ''' </summary>
        Public Enum TELTANOR_VBSgnResult
            Negative = -1
            Zero = 0
            Positive = 1
        End Enum

        ''' <summary>
        ''' The extra first choice that QSSXDSProxy.LoadCtlFromMF puts before a master file's items.
        ''' </summary>
        Public Enum enumListLoadFlags
            NoExtraSelection = 0
            AddALLSelection = 1
            AddNONESelection = 2
            AddBlankSelection = 3
        End Enum

        Public Enum enumShiftArrayFlags
            Up = 0
            Down = 1
        End Enum

        ''' <summary>
        ''' What an IDataForm is doing with its data.
        ''' </summary>
        Public Enum DATA_FORM_MODE
            View = 0
            Add = 1
            Change = 2
            Delete = 3
        End Enum
    End Class

    Public Class TELTANORDataStructures
        ''' <summary>
        ''' A preset record as the Control Center keeps it. option, status, begin_tag and end_tag
        ''' hold the COMP strings that QSSHPNET.VarToCOMP makes.
        ''' </summary>
        Public Structure typPreset_Rec_Type
            Public [option] As String
            Public status As String
            Public system As String
            Public prog As String
            Public DI As String
            Public Name As String
            Public idx As String
            Public category As String
            Public desc As String
            Public version1 As String
            Public version2 As String
            Public Password As String
            Public read_level As String
            Public write_level As String
            Public read_access As String
            Public write_access As String
            Public opr_id As String
            Public flags As String
            Public rfu As String
            Public first_record_flag As String
            Public filler As String
            Public begin_tag As String
            Public end_tag As String
            Public tags As String
            Public parms As String
            Public pflag_table As String
        End Structure
    End Class
End Namespace
