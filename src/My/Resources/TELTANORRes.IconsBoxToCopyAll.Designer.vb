Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Class TELTANORRes
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoBOX24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBOX24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoBWPRINTER16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBWPRINTER16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoBWPRINTER16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBWPRINTER16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoBWPRINTER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBWPRINTER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoBWPRINTER24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBWPRINTER24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALC16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALC16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALC16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALC16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALC24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALC24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALC24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALC24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALCANDCREATE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALCANDCREATE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALCANDCREATE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALCANDCREATE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALCANDCREATE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALCANDCREATE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALCANDCREATE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALCANDCREATE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALCULATORCREATE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALCULATORCREATE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALCULATORCREATE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALCULATORCREATE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALCULATORCREATE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALCULATORCREATE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALCULATORCREATE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALCULATORCREATE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALENDAR_D16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALENDAR_D16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALENDAR_D24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALENDAR_D24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALENDAR16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALENDAR16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCALENDAR24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCALENDAR24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCANCEL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCANCEL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCANCEL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCANCEL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCANCEL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCANCEL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCANCEL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCANCEL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCancelReqn_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCancelReqn_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoChangeReqn_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoChangeReqn_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHARTOFACCOUNTS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHARTOFACCOUNTS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHARTOFACCOUNTS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHARTOFACCOUNTS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHARTOFACCOUNTS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHARTOFACCOUNTS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHARTOFACCOUNTS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHARTOFACCOUNTS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHECK16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHECK16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHECK16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHECK16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHECK24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHECK24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHECK24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHECK24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHECKSINGLE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHECKSINGLE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHECKSINGLE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHECKSINGLE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHECKSINGLE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHECKSINGLE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHECKSINGLE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHECKSINGLE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHILDMENU16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHILDMENU16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHILDMENU16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHILDMENU16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHILDMENU24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHILDMENU24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCHILDMENU24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCHILDMENU24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLEARGRID24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLEARGRID24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLEARGRIDHAND24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLEARGRIDHAND24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLIPBOARD16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLIPBOARD16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLIPBOARD16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLIPBOARD16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLIPBOARD24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLIPBOARD24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLIPBOARD24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLIPBOARD24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOCK16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOCK16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOCK16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOCK16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOCK24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOCK24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOCK24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOCK24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOSE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOSE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOSE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOSE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOSE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOSE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOSE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOSE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOSEALLOPEN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOSEALLOPEN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOSEALLOPEN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOSEALLOPEN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOSEALLOPEN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOSEALLOPEN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCLOSEALLOPEN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCLOSEALLOPEN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLLAPSEBRANCHES16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLLAPSEBRANCHES16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLLAPSEBRANCHES16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLLAPSEBRANCHES16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLLAPSEBRANCHES24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLLAPSEBRANCHES24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLLAPSEBRANCHES24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLLAPSEBRANCHES24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLORFONT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLORFONT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLORFONT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLORFONT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLORFONT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLORFONT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLORFONT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLORFONT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLUMNS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLUMNS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLUMNS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLUMNS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLUMNS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLUMNS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOLUMNS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOLUMNS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOMMON_PROPERTIES_DOC16UNCHECK() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOMMON_PROPERTIES_DOC16UNCHECK", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOMMON_PROPERTIES_DOC24UNCHECK() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOMMON_PROPERTIES_DOC24UNCHECK", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOMMON_PROPERTIES_DOC24UNCHECK_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOMMON_PROPERTIES_DOC24UNCHECK_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONFIG16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONFIG16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONFIG16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONFIG16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONFIG24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONFIG24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONFIG24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONFIG24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONTACT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONTACT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONTACT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONTACT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONTACT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONTACT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONTACT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONTACT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONTROL_BUTTON16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONTROL_BUTTON16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONTROL_BUTTON16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONTROL_BUTTON16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONTROL_BUTTON24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONTROL_BUTTON24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCONTROL_BUTTON24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCONTROL_BUTTON24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPY116() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPY116", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPY116_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPY116_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPY124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPY124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPY124_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPY124_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPY16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPY16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPY16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPY16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPY24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPY24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPY24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPY24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPYACCT_16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYACCT_16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPYACCT_16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYACCT_16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPYACCT_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYACCT_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPYACCT_24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYACCT_24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPYACCT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYACCT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPYACCT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYACCT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPYACCT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYACCT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPYACCT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYACCT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPYADD24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYADD24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoCOPYALL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCOPYALL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
    End Class
End Namespace
