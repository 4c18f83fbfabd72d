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
End Namespace
