Imports Inventor

''' <summary>A generic document object that has properties common to all document types.</summary>
''' <remarks>If the Name property is not set and no arguments are supplied the property will evaluate to this document.</remarks>
<System.Reflection.DefaultMember("FileName")>
Public Interface ICadDoc
    ''' <summary>Gets the complete path of the document.</summary>
    ''' <remarks>Returns the top level workspace path.</remarks>
    ReadOnly Property Path() As String

    ''' <summary>Gets the document filename.</summary>
    ''' <param name="withExtension">Optional parameter that indicates whether the returned value should include the extension.</param>
    ''' <value>The filename.</value>
    ReadOnly Property FileName(Optional withExtension As Boolean = False) As String

    ''' <summary>Gets the complete path of the document.</summary>
    ''' <value>The complete path document.</value>
    ''' <param name="withExtension">Optional parameter that indicates whether the returned value should include the extension.</param>
    ReadOnly Property PathAndFileName(Optional withExtension As Boolean = False) As String

    ''' <summary>Gets or sets the workspace path used when opening a file.</summary>
    Property WorkspacePath() As String

    ''' <summary>Replaces the current document type extension with specified extension.</summary>
    ''' <returns>The filename, with the specified file extension type.</returns>
    Function ChangeExtension(extension As String) As String

    ''' <summary>Launches a secondary application associated with a given file and returns a reference to the process.</summary>
    ''' <param name="fileName">The name of the file.</param>
    ''' <returns>A System.Diagnostics.Process object.</returns>
    ''' <remarks>Use to run other applications outside of Inventor directly on files. For instance Acrobat Reader can be started to read a pdf file.</remarks>
    Function Launch(fileName As String) As System.Diagnostics.Process

    ''' <summary>Gets the native Inventor document.</summary>
    ReadOnly Property Document() As Document

    ''' <summary>Gets the native Inventor factory document.</summary>
    ReadOnly Property FactoryDocument() As Document

    ''' <summary>
    ''' Gets the native Inventor model document, kept separate from Document and
    ''' FactoryDocument.
    ''' </summary>
    ReadOnly Property ModelDocument() As Document

    ''' <summary>
    ''' Gets the geometry helper; its points, vectors and matrices are in document units.
    ''' </summary>
    ReadOnly Property Geometry() As IGeometry

    ''' <summary>
    ''' Saves this document.
    ''' </summary>
    Sub Save()

    ''' <summary>
    ''' Gets the native Inventor named entities of this document.
    ''' </summary>
    ReadOnly Property NamedEntities() As NamedEntities

    ''' <summary>
    ''' Gets or sets the active model state of this document. Unlike
    ''' ICadComponent.ActiveModelState it takes no component name, so it always applies to this
    ''' document itself.
    ''' </summary>
    Property ActiveModelState() As String
End Interface
