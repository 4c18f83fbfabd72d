Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Partial Friend Class TELTANORRes
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("LorroZo.TELTANORRes", GetType(TELTANORRes).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property binoculrgogo124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("binoculrgogo124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property bmpQSSOASISPALMS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmpQSSOASISPALMS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property favorites() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("favorites", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ico_up_red_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico_up_red_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoACTXDLL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoACTXDLL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoACTXDLL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoACTXDLL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoACTXDLL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoACTXDLL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoACTXDLL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoACTXDLL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADD216() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADD216", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADD216_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADD216_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADD224() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADD224", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADD224_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADD224_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDGENERAL16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDGENERAL16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDGENERAL16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDGENERAL16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDGENERAL24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDGENERAL24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDGENERAL24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDGENERAL24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDRAW16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDRAW16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDRAW16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDRAW16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDRAW24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDRAW24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDRAW24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDRAW24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDRBOOK16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDRBOOK16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDRBOOK16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDRBOOK16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDRBOOK24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDRBOOK24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDRBOOK24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDRBOOK24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDROW16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDROW16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDROW16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDROW16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDROW24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDROW24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADDROW24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADDROW24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADOBE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADOBE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADOBE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADOBE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADOBE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADOBE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoADOBE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoADOBE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALARM_D16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALARM_D16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALARM_D24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALARM_D24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALARM16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALARM16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALARM24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALARM24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALIGNBOTTOMBARE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALIGNBOTTOMBARE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALIGNCENTER24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALIGNCENTER24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALIGNCENTERBARE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALIGNCENTERBARE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALIGNLEFT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALIGNLEFT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALIGNLEFTBARE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALIGNLEFTBARE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALIGNMIDDLEBARE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALIGNMIDDLEBARE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALIGNRIGHT24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALIGNRIGHT24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALIGNRIGHTBARE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALIGNRIGHTBARE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoALIGNTOPBARE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoALIGNTOPBARE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoAP16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoAP16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoAP16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoAP16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoAP24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoAP24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoAP24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoAP24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoApprove_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoApprove_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoApproveWNote() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoApproveWNote", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoAscendingTriangle_10() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoAscendingTriangle_10", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoAssignPO_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoAssignPO_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBALLON16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBALLON16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBALLON16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBALLON16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBALLON24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBALLON24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBALLON24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBALLON24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULR16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULR16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULR16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULR16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULR24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULR24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULR24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULR24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO116() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO116", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO116_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO116_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO124_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO124_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO316() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO316", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO316_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO316_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO324() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO324", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRGO324_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRGO324_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRPLUS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRPLUS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRSAVE124() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRSAVE124", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINOCULRSAVE224() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINOCULRSAVE224", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINODISABLE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINODISABLE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINODISABLE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINODISABLE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINODISABLE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINODISABLE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBINODISABLE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBINODISABLE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_FORWARDFAST16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_FORWARDFAST16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_FORWARDFAST16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_FORWARDFAST16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_FORWARDFAST24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_FORWARDFAST24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_FORWARDFAST24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_FORWARDFAST24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_LAST_SQUARE16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_LAST_SQUARE16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_LAST_SQUARE16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_LAST_SQUARE16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_LAST_SQUARE24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_LAST_SQUARE24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_LAST_SQUARE24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_LAST_SQUARE24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_PREVIOUS16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_PREVIOUS16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_PREVIOUS16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_PREVIOUS16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_PREVIOUS24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_PREVIOUS24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_PREVIOUS24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_PREVIOUS24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_REWINDFAST16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_REWINDFAST16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_REWINDFAST16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_REWINDFAST16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_REWINDFAST24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_REWINDFAST24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBLUE_REWINDFAST24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBLUE_REWINDFAST24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBOLD16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBOLD16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBOLD16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBOLD16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBOLD24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBOLD24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBOLD24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBOLD24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBOOK16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBOOK16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBOOK16_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBOOK16_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBOOK24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBOOK24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property icoBOOK24_D() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBOOK24_D", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
    End Class
End Namespace
