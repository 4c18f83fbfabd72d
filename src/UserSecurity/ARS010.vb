' Holds one user's security flags for this area in shared fields, so every caller in the process
' sees the same values. LoadUserSec splits a fixed-layout string into single-character flags and
' keeps the whole string in all_data, which ToString returns. The field defaults are exactly the
' flags that the default string "N0 YYYYN" would yield.
Namespace UserSecurity
    Public Class ARS010

        ''' <summary>
        ''' Gets access flag
        ''' </summary>
        Public Shared Property access_flag() As String
            Get
                Return _access_flag
            End Get

            Set(ByVal Value As String)
                _access_flag = Value
            End Set
        End Property
        Private Shared _access_flag As String = "N"


        ''' <summary>
        ''' Gets dist flag
        ''' </summary>
        Public Shared Property dist_flag() As String
            Get
                Return _dist_flag
            End Get

            Set(ByVal Value As String)
                _dist_flag = Value
            End Set
        End Property
        Private Shared _dist_flag As String = "0"


        ''' <summary>
        ''' Gets add flag
        ''' </summary>
        Public Shared Property add_flag() As String
            Get
                Return _add_flag
            End Get

            Set(ByVal Value As String)
                _add_flag = Value
            End Set
        End Property
        Private Shared _add_flag As String = "Y"


        ''' <summary>
        ''' Gets inspect flag
        ''' </summary>
        Public Shared Property inspect_flag() As String
            Get
                Return _inspect_flag
            End Get

            Set(ByVal Value As String)
                _inspect_flag = Value
            End Set
        End Property
        Private Shared _inspect_flag As String = "Y"


        ''' <summary>
        ''' Gets change flag
        ''' </summary>
        Public Shared Property change_flag() As String
            Get
                Return _change_flag
            End Get

            Set(ByVal Value As String)
                _change_flag = Value
            End Set
        End Property
        Private Shared _change_flag As String = "Y"


        ''' <summary>
        ''' Gets delete flag
        ''' </summary>
        Public Shared Property delete_flag() As String
            Get
                Return _delete_flag
            End Get

            Set(ByVal Value As String)
                _delete_flag = Value
            End Set
        End Property
        Private Shared _delete_flag As String = "Y"


        ''' <summary>
        ''' Gets act map flag
        ''' </summary>
        Public Shared Property act_map_flag() As String
            Get
                Return _act_map_flag
            End Get

            Set(ByVal Value As String)
                _act_map_flag = Value
            End Set
        End Property
        Private Shared _act_map_flag As String = "N"


        ''' <summary>
        ''' Setting all_data replaces only the stored string. The flags are not parsed again from
        ''' it, and setting a flag does not change it.
        ''' </summary>
        Public Shared Property all_data() As String
            Get
                Return _all_data
            End Get

            Set(ByVal Value As String)
                _all_data = Value
            End Set
        End Property
        Private Shared _all_data As String = "N0 YYYYN"


        ''' <summary>
        ''' Needs at least 8 characters. A shorter string or Nothing throws ArgumentException and
        ''' changes no flag and not all_data.
        ''' </summary>
        Public Shared Sub LoadUserSec(ByVal strValues As String)
            ' This check sits outside the Try on purpose. Inside it, the Finally block would still
            ' store the short string in all_data.
            If Len(strValues) < 8 Then Throw New ArgumentException("The security string needs 8 characters.", NameOf(strValues))
            Try
                _access_flag = strValues.Substring(0, 1)
                _dist_flag = strValues.Substring(1, 1)
                ' Index 2 belongs to no flag. In "N0 YYYYN" it is the space; add, inspect, change
                ' and delete read the Ys at indexes 3 to 6, and act map reads the N at index 7.
                _add_flag = strValues.Substring(3, 1)
                _inspect_flag = strValues.Substring(4, 1)
                _change_flag = strValues.Substring(5, 1)
                _delete_flag = strValues.Substring(6, 1)
                _act_map_flag = strValues.Substring(7, 1)
            Catch ex As System.Exception
            Finally
                ' The whole string is kept, including any characters past index 7, so ToString
                ' gives back a 10-character input unchanged.
                _all_data = strValues
            End Try
        End Sub

        ''' <summary>
        ''' Returns the last string loaded or assigned, not one built from the current flags.
        ''' </summary>
        Public Shared Overloads Function ToString() As String
            Return _all_data
        End Function

    End Class

End Namespace
