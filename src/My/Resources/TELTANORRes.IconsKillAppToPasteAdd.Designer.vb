Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Class TELTANORRes
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKILLAPP16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKILLAPP16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKILLAPP24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKILLAPP24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKILLAPP24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKILLAPP24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKILLUSER16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKILLUSER16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKILLUSER16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKILLUSER16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKILLUSER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKILLUSER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoKILLUSER24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoKILLUSER24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLAST16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLAST16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLAST16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLAST16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLAST24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLAST24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLAST24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLAST24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLOCK16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLOCK16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLOCK16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLOCK16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLOCK24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLOCK24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLOCK24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLOCK24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLOGOUT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLOGOUT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLOGOUT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLOGOUT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLOGOUT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLOGOUT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoLOGOUT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLOGOUT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMASK16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMASK16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMASK16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMASK16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMASK24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMASK24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMASK24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMASK24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMOVEROWDOWN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMOVEROWDOWN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMOVEROWDOWN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMOVEROWDOWN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMOVEROWDOWN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMOVEROWDOWN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMOVEROWDOWN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMOVEROWDOWN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMOVEROWUP16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMOVEROWUP16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMOVEROWUP16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMOVEROWUP16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMOVEROWUP24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMOVEROWUP24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoMOVEROWUP24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMOVEROWUP24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORK16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORK16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORK16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORK16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORK24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORK24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORK24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORK24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOAD16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOAD16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOAD16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOAD16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOAD216() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOAD216", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOAD216_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOAD216_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOAD224() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOAD224", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOAD224_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOAD224_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOAD24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOAD24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOAD24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOAD24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOADHEADER16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOADHEADER16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOADHEADER16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOADHEADER16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOADHEADER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOADHEADER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKDOWNLOADHEADER24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKDOWNLOADHEADER24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKNOTCONNECTED16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKNOTCONNECTED16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKNOTCONNECTED16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKNOTCONNECTED16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKNOTCONNECTED24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKNOTCONNECTED24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNETWORKNOTCONNECTED24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNETWORKNOTCONNECTED24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNEWFOLDER16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNEWFOLDER16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNEWFOLDER16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNEWFOLDER16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNEWFOLDER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNEWFOLDER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNEWFOLDER24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNEWFOLDER24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNEXT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNEXT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNEXT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNEXT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNEXT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNEXT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNEXT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNEXT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNINE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNINE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNINE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNINE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNINE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNINE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNINE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNINE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOPC16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOPC16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOPC16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOPC16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOPC24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOPC24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOPC24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOPC24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOSERVER16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOSERVER16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOSERVER16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOSERVER16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOSERVER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOSERVER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOSERVER24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOSERVER24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOTEPAD16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOTEPAD16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOTEPAD16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOTEPAD16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOTEPAD24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOTEPAD24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoNOTEPAD24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNOTEPAD24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOASIS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOASIS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOASIS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOASIS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOASIS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOASIS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOASIS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOASIS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOASISPALM16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOASISPALM16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOASISPALM16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOASISPALM16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOASISPALM24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOASISPALM24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOASISPALM24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOASISPALM24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoONE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoONE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoONE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoONE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoONE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoONE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoONE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoONE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOPEN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOPEN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOPEN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOPEN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOPEN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOPEN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOPEN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOPEN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOPENDOOR16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOPENDOOR16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOPENDOOR16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOPENDOOR16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOPENDOOR24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOPENDOOR24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoOPENDOOR24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOPENDOOR24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoORDERAS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoORDERAS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoORDERAS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoORDERAS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoORDERAS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoORDERAS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoORDERAS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoORDERAS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoORDERDS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoORDERDS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoORDERDS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoORDERDS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoORDERDS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoORDERDS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoORDERDS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoORDERDS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPASTE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPASTE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPASTE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPASTE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPASTE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPASTE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPASTE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPASTE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPASTEADD24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPASTEADD24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
    End Class
End Namespace
