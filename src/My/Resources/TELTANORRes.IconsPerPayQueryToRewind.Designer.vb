Namespace My.Resources

    Partial Friend Class TELTANORRes

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERPAYQUERY24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERPAYQUERY24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERRPTSELECTOR16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERRPTSELECTOR16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERRPTSELECTOR16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERRPTSELECTOR16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERRPTSELECTOR24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERRPTSELECTOR24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERRPTSELECTOR24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERRPTSELECTOR24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERSONNEL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERSONNEL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERSONNEL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERSONNEL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERSONNEL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERSONNEL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSPERSONNEL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSPERSONNEL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSESSADMIN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSESSADMIN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSESSADMIN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSESSADMIN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSESSADMIN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSESSADMIN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSESSADMIN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSESSADMIN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSSS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSSS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSSS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSSS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSSS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSSS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSSS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSSS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENTINFO16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENTINFO16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENTINFO16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENTINFO16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENTINFO24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENTINFO24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENTINFO24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENTINFO24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENTQUERY16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENTQUERY16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENTQUERY16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENTQUERY16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENTQUERY24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENTQUERY24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSTUDENTQUERY24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSTUDENTQUERY24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSYSADMIN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSYSADMIN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSYSADMIN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSYSADMIN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSYSADMIN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSYSADMIN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSYSADMIN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSYSADMIN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSYSMAINT16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSYSMAINT16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSYSMAINT16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSYSMAINT16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSYSMAINT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSYSMAINT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSSYSMAINT24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSSYSMAINT24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSTIMETRACKING16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSTIMETRACKING16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSTIMETRACKING16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSTIMETRACKING16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSTIMETRACKING24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSTIMETRACKING24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSTIMETRACKING24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSTIMETRACKING24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSXML16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSXML16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSXML16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSXML16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSXML24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSXML24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQSSXML24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQSSXML24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQUICKADD16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQUICKADD16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQUICKADD16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQUICKADD16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQUICKADD24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQUICKADD24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoQUICKADD24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoQUICKADD24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRECENTJOB24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRECENTJOB24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREDO16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREDO16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREDO16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREDO16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREDO24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREDO24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREDO24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREDO24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoReferReqn_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoReferReqn_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREFRESH16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREFRESH16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREFRESH16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREFRESH16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREFRESH24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREFRESH24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREFRESH24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREFRESH24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREMOVEROW16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREMOVEROW16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREMOVEROW24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREMOVEROW24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREMOVEROWTHINARROW24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREMOVEROWTHINARROW24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREMOVEROWTHINARROW24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREMOVEROWTHINARROW24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoReRouteReqn_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoReRouteReqn_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESETCOLUMNWIDTH16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESETCOLUMNWIDTH16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESETCOLUMNWIDTH16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESETCOLUMNWIDTH16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESETCOLUMNWIDTH24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESETCOLUMNWIDTH24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESETCOLUMNWIDTH24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESETCOLUMNWIDTH24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESIZE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESIZE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESIZE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESIZE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESIZE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESIZE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESIZE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESIZE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESIZELR16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESIZELR16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESIZELR16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESIZELR16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESIZELR24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESIZELR24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRESIZELR24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRESIZELR24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN_ALL_16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN_ALL_16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN_ALL_16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN_ALL_16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN_ALL_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN_ALL_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN_ALL_24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN_ALL_24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN_SELECTED_16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN_SELECTED_16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN_SELECTED_16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN_SELECTED_16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN_SELECTED_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN_SELECTED_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN_SELECTED_24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN_SELECTED_24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoRETURN24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRETURN24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREVERSE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREVERSE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREVERSE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREVERSE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREVERSE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREVERSE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREVERSE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREVERSE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWIND16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWIND16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWIND16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWIND16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWIND24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWIND24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWIND24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWIND24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWINDBLUE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWINDBLUE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWINDBLUE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWINDBLUE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWINDBLUE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWINDBLUE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWINDBLUE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWINDBLUE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWINDFAST16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWINDFAST16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWINDFAST16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWINDFAST16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWINDFAST24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWINDFAST24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWINDFAST24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWINDFAST24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend Shared ReadOnly Property icoREWINDFASTBLUE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoREWINDFASTBLUE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

    End Class
End Namespace
