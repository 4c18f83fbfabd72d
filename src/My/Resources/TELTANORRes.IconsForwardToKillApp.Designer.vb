Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Class TELTANORRes

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARD16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARD16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARD24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARD24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARD24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARD24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDBLUE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDBLUE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDBLUE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDBLUE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDBLUE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDBLUE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDBLUE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDBLUE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDFASTBLUE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDFASTBLUE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDFASTBLUE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDFASTBLUE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDFASTBLUE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDFASTBLUE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDFASTBLUE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDFASTBLUE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDFASTGREEN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDFASTGREEN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDFASTGREEN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDFASTGREEN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDFASTGREEN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDFASTGREEN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDFASTGREEN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDFASTGREEN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDGREEN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDGREEN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDGREEN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDGREEN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDGREEN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDGREEN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFORWARDGREEN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARDGREEN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFOUR16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOUR16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFOUR16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOUR16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFOUR24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOUR24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFOUR24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOUR24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoFUNNEL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFUNNEL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoG16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoG16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoG16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoG16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoG24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoG24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoG24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoG24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGET16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGET16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGET16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGET16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGET24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGET24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGET24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGET24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGETFILECABINET16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGETFILECABINET16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGETFILECABINET16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGETFILECABINET16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGETFILECABINET24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGETFILECABINET24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGETFILECABINET24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGETFILECABINET24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGETSERVER16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGETSERVER16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGETSERVER16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGETSERVER16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGETSERVER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGETSERVER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGETSERVER24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGETSERVER24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGLAPPLICATION16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGLAPPLICATION16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGLAPPLICATION16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGLAPPLICATION16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGLAPPLICATION24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGLAPPLICATION24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGLAPPLICATION24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGLAPPLICATION24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGO2LEFT_16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGO2LEFT_16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGO2LEFT_16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGO2LEFT_16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGO2LEFT_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGO2LEFT_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGO2LEFT_24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGO2LEFT_24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGO2LEFTRETURN_16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGO2LEFTRETURN_16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGO2LEFTRETURN_16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGO2LEFTRETURN_16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGO2LEFTRETURN_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGO2LEFTRETURN_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGO2LEFTRETURN_24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGO2LEFTRETURN_24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGOLIGHT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGOLIGHT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGOLIGHT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGOLIGHT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGOLIGHT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGOLIGHT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGOLIGHT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGOLIGHT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGOLIGHTSMALL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGOLIGHTSMALL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGOLIGHTSMALL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGOLIGHTSMALL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGOLIGHTSMALL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGOLIGHTSMALL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGOLIGHTSMALL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGOLIGHTSMALL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGRID24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGRID24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGRIDOUTPUT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGRIDOUTPUT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGRIDOUTPUT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGRIDOUTPUT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGRIDOUTPUT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGRIDOUTPUT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGRIDOUTPUT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGRIDOUTPUT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoGRIDOUTPUTHAND24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGRIDOUTPUTHAND24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoH16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoH16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoH16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoH16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoH24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoH24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoH24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoH24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHEADING116() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHEADING116", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHEADING116_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHEADING116_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHEADING124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHEADING124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHEADING124_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHEADING124_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHEADING216() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHEADING216", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHEADING216_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHEADING216_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHEADING224() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHEADING224", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHEADING224_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHEADING224_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHELP16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHELP16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHELP16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHELP16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHELP24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHELP24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHELP24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHELP24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHELPME16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHELPME16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHELPME16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHELPME16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHELPME24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHELPME24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoHELPME24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHELPME24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINFO16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINFO16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINFO16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINFO16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINFO24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINFO24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINFO24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINFO24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINFORMATION16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINFORMATION16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINFORMATION16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINFORMATION16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINFORMATION24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINFORMATION24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINFORMATION24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINFORMATION24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINSERTROW16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINSERTROW16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINSERTROW16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINSERTROW16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINSERTROW24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINSERTROW24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoINSERTROW24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoINSERTROW24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoInspectReqn_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoInspectReqn_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoITALIC16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoITALIC16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoITALIC16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoITALIC16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoITALIC24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoITALIC24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoITALIC24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoITALIC24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKEY16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKEY16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKEY16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKEY16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKEY24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKEY24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKEY24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKEY24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKILLAPP16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKILLAPP16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
    End Class
End Namespace
