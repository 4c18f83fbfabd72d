Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    Partial Friend Class TELTANORRes
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoENVELOPE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoENVELOPE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoERASE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoERASE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoERASE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoERASE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoERASE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoERASE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoERASE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoERASE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXCEL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXCEL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXCEL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXCEL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXCEL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXCEL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXCEL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXCEL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXCELWIZ16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXCELWIZ16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXCELWIZ16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXCELWIZ16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXCELWIZ24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXCELWIZ24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXCELWIZ24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXCELWIZ24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXECUTE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXECUTE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXECUTE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXECUTE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXECUTE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXECUTE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXECUTE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXECUTE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXIT116() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXIT116", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXIT116_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXIT116_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXIT124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXIT124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXIT124_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXIT124_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXITS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXITS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXITS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXITS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXITS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXITS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXITS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXITS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXPANDBRANCHES16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXPANDBRANCHES16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXPANDBRANCHES16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXPANDBRANCHES16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXPANDBRANCHES24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXPANDBRANCHES24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoEXPANDBRANCHES24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoEXPANDBRANCHES24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFASTFORWARD16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFASTFORWARD16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFASTFORWARD16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFASTFORWARD16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFASTFORWARD24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFASTFORWARD24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFASTFORWARD24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFASTFORWARD24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFINISH16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFINISH16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFINISH16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFINISH16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFINISH24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFINISH24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFINISH24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFINISH24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIRST16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIRST16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIRST16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIRST16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIRST24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIRST24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIRST24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIRST24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIVE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIVE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIVE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIVE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIVE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIVE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIVE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIVE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIXEDASSET116() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIXEDASSET116", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIXEDASSET116_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIXEDASSET116_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIXEDASSET124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIXEDASSET124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFIXEDASSET124_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFIXEDASSET124_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPY_RETURN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPY_RETURN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPY16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPY16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPY16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPY16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPY24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPY24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPY24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPY24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPYGRID124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPYGRID124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPYGRID24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPYGRID24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPYGRIDNAVRIGHT124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPYGRIDNAVRIGHT124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPYGRIDNAVRIGHT224() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPYGRIDNAVRIGHT224", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPYGRIDNAVRIGHT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPYGRIDNAVRIGHT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFLOPPYNAVRIGHT124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFLOPPYNAVRIGHT124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDER_FOLDER_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDER_FOLDER_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDER_FOLDER_ARROW_DOWN_BLUE_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDER_FOLDER_ARROW_DOWN_BLUE_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDER16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDER16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDER16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDER16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDER24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDER24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERANDDISK16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERANDDISK16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERANDDISK16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERANDDISK16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERANDDISK24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERANDDISK24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERANDDISK24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERANDDISK24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERCLOSED16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERCLOSED16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERCLOSED16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERCLOSED16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERCLOSED24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERCLOSED24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERCLOSED24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERCLOSED24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERCLOSEDANDDISK24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERCLOSEDANDDISK24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERMOVETO16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERMOVETO16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERMOVETO16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERMOVETO16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERMOVETO24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERMOVETO24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERMOVETO24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERMOVETO24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDEROPTION16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDEROPTION16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDEROPTION16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDEROPTION16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDEROPTION24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDEROPTION24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDEROPTION24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDEROPTION24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDEROPTIONS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDEROPTIONS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDEROPTIONS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDEROPTIONS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERSCLOSE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERSCLOSE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERSCLOSE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERSCLOSE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERSCLOSE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERSCLOSE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFOLDERSCLOSE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFOLDERSCLOSE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTLARGEB16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTLARGEB16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTLARGEB16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTLARGEB16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTLARGEB24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTLARGEB24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTLARGEB24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTLARGEB24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTSMALLB16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTSMALLB16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTSMALLB16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTSMALLB16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTSMALLB24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTSMALLB24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTSMALLB24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTSMALLB24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTSML16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTSML16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTSML16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTSML16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTSML24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTSML24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFONTSML24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFONTSML24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend Shared ReadOnly Property icoFORWARD16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFORWARD16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
    End Class
End Namespace
