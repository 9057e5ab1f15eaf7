''' <summary>
''' Declares form display, with forms shown or closed by name in document and global variants; Show
''' returns a FormReturnValue, and Mode defaults to FormMode.AsDesigned.
''' </summary>
Public Interface IiLogicForm
	ReadOnly Property FormNames As IEnumerable(Of String)
	ReadOnly Property GlobalFormNames As IEnumerable(Of String)
	Property EnablePositionAndSizeSaving As Boolean

	Function Show(ByVal formName As String, Optional ByVal Mode As FormMode = FormMode.AsDesigned) As FormReturnValue
	Function ShowGlobal(ByVal formName As String, Optional ByVal Mode As FormMode = FormMode.AsDesigned) As FormReturnValue
	Sub Close(ByVal formName As String)
	Sub CloseGlobal(ByVal formName As String)
	Sub CloseAllForms()
End Interface
