Imports Inventor

''' <summary>Use this object to add a drawing sheet, to add views and modify views.</summary>
Public Interface ICadDrawing

    ''' <summary>Gets the ICadDrawingSheet object for a given sheet name.</summary>
    ''' <param name="sheetName">The sheet name.</param>
    Default ReadOnly Property Sheet(sheetName As String) As ICadDrawingSheet

    ''' <summary>Gets the ICadDrawingSheet object for the active sheet.</summary>
    ReadOnly Property ActiveSheet() As ICadDrawingSheet

    ''' <summary>The resource file name. Only matters before Inventor 2017.</summary>
    Property ResourceFileName() As String

    ''' <summary>Whether to keep extra resources. Only matters before Inventor 2017.</summary>
    Property KeepExtraResources() As Boolean

    ''' <summary>Gets the native Inventor drawing document.</summary>
    ReadOnly Property Document() As DrawingDocument

    ''' <summary>Gets the native Inventor document for the model file.</summary>
    ReadOnly Property ModelDocument() As Document

    ''' <summary>Gets the native Inventor document for the factory file.</summary>
    ReadOnly Property ModelFactoryDocument() As Document

End Interface
