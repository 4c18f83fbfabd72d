Namespace My.Resources

    Partial Friend Class TELTANORRes

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPAYROLL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPAYROLL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPAYROLL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPAYROLL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPAYROLL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPAYROLL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPAYROLL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPAYROLL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPC16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPC16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPC16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPC16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPC24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPC24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPC24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPC24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPENCILSMALL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPENCILSMALL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPENCILSMALL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPENCILSMALL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPENCILSMALL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPENCILSMALL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPENCILSMALL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPENCILSMALL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPOINTER_D16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPOINTER_D16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPOINTER_D24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPOINTER_D24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPOINTER16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPOINTER16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPOINTER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPOINTER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPREVIOUS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPREVIOUS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPREVIOUS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPREVIOUS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPREVIOUS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPREVIOUS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPREVIOUS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPREVIOUS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPRINT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPRINT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPRINT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPRINT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPRINT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPRINT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPRINT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPRINT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPRINTAREA24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPRINTAREA24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPRINTSCREEN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPRINTSCREEN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPRINTSCREEN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPRINTSCREEN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPRINTSCREEN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPRINTSCREEN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPRINTSCREEN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPRINTSCREEN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROCESS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROCESS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROCESS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROCESS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROCESS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROCESS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROCESS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROCESS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROPERTIES_DOCBLANK16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROPERTIES_DOCBLANK16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROPERTIES_DOCBLANK16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROPERTIES_DOCBLANK16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROPERTIES_DOCBLANK24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROPERTIES_DOCBLANK24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROPERTIES_DOCBLANK24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROPERTIES_DOCBLANK24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROPS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROPS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROPS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROPS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROPS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROPS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPROPS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPROPS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPUTSERVER16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPUTSERVER16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPUTSERVER16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPUTSERVER16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPUTSERVER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPUTSERVER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoPUTSERVER24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPUTSERVER24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSACCOUNTSPAYABLE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSACCOUNTSPAYABLE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSACCOUNTSRECEIVABLE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSACCOUNTSRECEIVABLE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSACCOUNTSRECEIVABLE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSACCOUNTSRECEIVABLE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSACCOUNTSRECEIVABLE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSACCOUNTSRECEIVABLE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSACCOUNTSRECEIVABLE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSACCOUNTSRECEIVABLE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSBDE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSBDE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSBDE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSBDE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSBDE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSBDE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSBDE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSBDE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCHARTOFACCOUNTS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCHARTOFACCOUNTS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCHARTOFACCOUNTS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCHARTOFACCOUNTS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCHARTOFACCOUNTS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCHARTOFACCOUNTS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCHARTOFACCOUNTS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCHARTOFACCOUNTS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCHKBOX16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCHKBOX16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCHKBOX16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCHKBOX16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCHKBOX24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCHKBOX24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCHKBOX24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCHKBOX24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCONTACTSCLIENT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCONTACTSCLIENT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCONTACTSCLIENT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCONTACTSCLIENT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCONTACTSCLIENT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCONTACTSCLIENT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSCONTACTSCLIENT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSCONTACTSCLIENT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFINANCEMAINTENANCE216() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFINANCEMAINTENANCE216", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFINANCEMAINTENANCE216_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFINANCEMAINTENANCE216_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFINANCEMAINTENANCE224() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFINANCEMAINTENANCE224", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFINANCEMAINTENANCE224_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFINANCEMAINTENANCE224_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFIXEDASSETS116() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFIXEDASSETS116", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFIXEDASSETS116_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFIXEDASSETS116_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFIXEDASSETS124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFIXEDASSETS124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFIXEDASSETS124_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFIXEDASSETS124_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFIXEDASSETS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFIXEDASSETS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFIXEDASSETS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFIXEDASSETS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFIXEDASSETS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFIXEDASSETS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSFIXEDASSETS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSFIXEDASSETS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSGLLOOKUP16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSGLLOOKUP16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSGLLOOKUP16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSGLLOOKUP16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSGLLOOKUP24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSGLLOOKUP24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSGLLOOKUP24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSGLLOOKUP24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSGLMAINTENANCE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSGLMAINTENANCE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSGLMAINTENANCE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSGLMAINTENANCE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSGLMAINTENANCE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSGLMAINTENANCE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSGLMAINTENANCE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSGLMAINTENANCE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSJOBMENU16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSJOBMENU16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSJOBMENU16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSJOBMENU16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSJOBMENU24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSJOBMENU24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSJOBMENU24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSJOBMENU24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSLSPOOL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSLSPOOL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSLSPOOL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSLSPOOL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSLSPOOL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSLSPOOL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSLSPOOL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSLSPOOL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERDOWNLOADER16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERDOWNLOADER16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERDOWNLOADER16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERDOWNLOADER16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERDOWNLOADER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERDOWNLOADER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERDOWNLOADER24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERDOWNLOADER24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERDOWNLOADERCLOSE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERDOWNLOADERCLOSE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERPAYQUERY16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERPAYQUERY16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERPAYQUERY16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERPAYQUERY16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERPAYQUERY24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERPAYQUERY24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
    End Class
End Namespace
