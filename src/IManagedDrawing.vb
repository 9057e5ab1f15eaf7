' Declares the drawing-document wrapper, which exposes sheets as a collection, by name through the
' default property, and as the active sheet. It also exposes drawing geometry and named managed
' entities.
Imports Inventor

Public Interface IManagedDrawing
	Inherits IManagedItem(Of Inventor.DrawingDocument), ICadDrawing


	ReadOnly Property Sheets As IManagedSheets
	Default ReadOnly Property Sheet(sheetName As String) As IManagedSheet
	ReadOnly Property ActiveSheet As IManagedSheet
	Sub BeginManage(Optional groupName As String = "")
	Sub EndManage(Optional groupName As String = "")
	Function AddManagedEntity(entityName As String, factoryFunction As Func(Of Object)) As IManagedEntity
	''' <summary>
	''' This overload pairs the factory with an edit function that takes the object and returns a
	''' Boolean; the other overloads take only a factory or an existing object.
	''' </summary>
	Function AddManagedEntity(entityName As String, editFunction As Func(Of Object, Boolean), factoryFunction As Func(Of Object)) As IManagedEntity
    Function AddManagedEntity(entityName As String, ByVal entity As Object) As IManagedEntity
    Sub DeleteManagedEntity(entityName As String)

    ReadOnly Property Geometry As IGeometry

End Interface
