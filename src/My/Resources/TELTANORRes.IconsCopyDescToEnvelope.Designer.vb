Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Class TELTANORRes
        
        Friend Shared ReadOnly Property icoCOPYDESC_16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYDESC_16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCOPYDESC_16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYDESC_16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCOPYDESC_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYDESC_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCOPYDESC_24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYDESC_24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCOPYDESC16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYDESC16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCOPYDESC16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYDESC16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCOPYDESC24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYDESC24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCOPYDESC24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYDESC24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCOPYPOS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYPOS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATE_NO_PRELOAD16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATE_NO_PRELOAD16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATE_NO_PRELOAD16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATE_NO_PRELOAD16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATE_NO_PRELOAD24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATE_NO_PRELOAD24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATE_NO_PRELOAD24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATE_NO_PRELOAD24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATEGENERAL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATEGENERAL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATEGENERAL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATEGENERAL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATEGENERAL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATEGENERAL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATEGENERAL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATEGENERAL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATEGENERALNOGROUP16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATEGENERALNOGROUP16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATEGENERALNOGROUP16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATEGENERALNOGROUP16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATEGENERALNOGROUP24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATEGENERALNOGROUP24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATEGENERALNOGROUP24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATEGENERALNOGROUP24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATERAW16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATERAW16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATERAW16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATERAW16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATERAW24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATERAW24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATERAW24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATERAW24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATERAWNOGROUP16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATERAWNOGROUP16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATERAWNOGROUP16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATERAWNOGROUP16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATERAWNOGROUP24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATERAWNOGROUP24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCREATERAWNOGROUP24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCREATERAWNOGROUP24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCUT_D16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCUT_D16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCUT_D24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCUT_D24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCUT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCUT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoCUT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCUT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDEFAULTICON16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDEFAULTICON16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDEFAULTICON16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDEFAULTICON16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDEFAULTICON24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDEFAULTICON24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDEFAULTICON24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDEFAULTICON24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDELETE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDELETE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDELETE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDELETE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDELETE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDELETE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDELETE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDELETE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDELETEALL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDELETEALL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDeleteReqn_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDeleteReqn_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDescendingTriangle_10() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDescendingTriangle_10", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDISAPPEAR16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDISAPPEAR16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDISAPPEAR16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDISAPPEAR16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDISAPPEAR24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDISAPPEAR24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDISAPPEAR24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDISAPPEAR24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDISJ16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDISJ16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDISJ16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDISJ16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDISJ24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDISJ24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDISJ24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDISJ24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOC16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOC16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOC16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOC16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOC24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOC24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOC24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOC24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCLOCKED16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCLOCKED16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCLOCKED16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCLOCKED16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCLOCKED24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCLOCKED24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCLOCKED24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCLOCKED24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCNOACCESS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCNOACCESS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCNOACCESS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCNOACCESS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCNOACCESS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCNOACCESS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCNOACCESS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCNOACCESS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCOPTIONS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCOPTIONS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCOPTIONS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCOPTIONS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCOPTIONS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCOPTIONS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCOPTIONS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCOPTIONS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCRIGHTGREEN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCRIGHTGREEN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCRIGHTGREEN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCRIGHTGREEN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCRIGHTGREEN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCRIGHTGREEN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCRIGHTGREEN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCRIGHTGREEN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCUMENT_DOC_ARROW_LEFT_GREEN_24ICO16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCUMENT_DOC_ARROW_LEFT_GREEN_24ICO16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCUMENT_DOC_ARROW_LEFT_GREEN_24ICO24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCUMENT_DOC_ARROW_LEFT_GREEN_24ICO24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCUMENT_DOC_ARROW_RIGHT_GREEN_24ICO16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCUMENT_DOC_ARROW_RIGHT_GREEN_24ICO16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOCUMENT_DOC_ARROW_RIGHT_GREEN_24ICO24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOCUMENT_DOC_ARROW_RIGHT_GREEN_24ICO24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOLLARSIGN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOLLARSIGN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOLLARSIGN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOLLARSIGN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOLLARSIGN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOLLARSIGN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOLLARSIGN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOLLARSIGN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOWN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOWN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOWN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOWN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOWN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOWN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOWN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOWN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoDOWNGREEN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDOWNGREEN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEIGHT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEIGHT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEIGHT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEIGHT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEIGHT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEIGHT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEIGHT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEIGHT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEMERGENCYPHONE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEMERGENCYPHONE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEMERGENCYPHONE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEMERGENCYPHONE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEMERGENCYPHONE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEMERGENCYPHONE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEMERGENCYPHONE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEMERGENCYPHONE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEMERGENCYPHONESMALL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEMERGENCYPHONESMALL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEMERGENCYPHONESMALL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEMERGENCYPHONESMALL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEMERGENCYPHONESMALL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEMERGENCYPHONESMALL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoEMERGENCYPHONESMALL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEMERGENCYPHONESMALL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoENVELOPE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoENVELOPE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoENVELOPE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoENVELOPE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoENVELOPE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoENVELOPE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
    End Class
End Namespace
