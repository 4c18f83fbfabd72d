''' <summary>
''' Defines what a data form exposes so a controller can drive it without knowing its concrete type.
''' Callers open and close it with ShowForm and CloseForm, passing themselves as caller. They move
''' an untyped data object through GetData, DisplayData, SaveData, DeleteData and ValidateData. The
''' form reports back through events that carry its ID and data object when it is shown or closed,
''' and the old and new objects when its data object changes. Read-only flags expose its dirty and
''' cancelled-close state.
''' </summary>
Public Interface IDataForm

    '*****************************************************************************
    '* Description:
    '*  Data forms must implement this interface to facilitate easy
    '*  communication with the DataController
    '*
    '* Date       Reason
    '* 08/15/2006 New
    '*****************************************************************************
    Event DataFormClosed(sender As IDataForm, dataObj As Object, id As String)
    Event DataFormShown(sender As IDataForm, dataObj As Object, id As String)
    Event DataObjectChanged(sender As IDataForm, oldObj As Object, newObj As Object)

    '*
    '* METHODS
    '*
    Sub ShowForm(caller As Object)
    Sub CloseForm(caller As Object)
    Sub GetData(data As Object)
    Sub DisplayData(data As Object)
    Sub DisplayData()
    Sub SaveData(data As Object)
    Sub DeleteData(data As Object)
    Sub ValidateData(data As Object)
    Sub ResetDirtyFlag()

    '
    ' PROPERTIES
    '
    Property ID() As String
    Property Header() As String
    Property IsLinked() As Boolean
    Property HatchColor() As Drawing.Color

    Property Mode() As ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE

    Property CurrentDataObject() As Object

    ReadOnly Property ClosedBySpeedLinkTray() As Boolean
    ReadOnly Property CloseCancelled() As Boolean
    ReadOnly Property IsDirty() As Boolean
    ReadOnly Property otherObsjDD() As System.Windows.Forms.ToolStripDropDownButton
    ReadOnly Property switchToTSM() As System.Windows.Forms.ToolStripMenuItem

End Interface
