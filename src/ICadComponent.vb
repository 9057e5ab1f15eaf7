Imports System.ComponentModel
Imports Inventor

''' <summary>Provides access to the components in an Inventor assembly document.</summary>
Public Interface ICadComponent

    ''' <summary>Gets the InventorComponent for a given component name.</summary>
    ''' <param name="componentName">The full component name.</param>
    Default ReadOnly Property InventorComponent(componentName As Object) As ComponentOccurrence

    ''' <summary>Gets the InventorComponent for a given component name.</summary>
    ''' <param name="componentName">The component name.</param>
    ReadOnly Property InventorComponentInThisContext(componentName As Object) As ComponentOccurrence

    ''' <summary>Gets or sets the "isActive" status of the component.</summary>
    ''' <param name="componentName">The component occurrence full name.</param>
    ''' <value>True if the component is active, False otherwise.</value>
    Property IsActive(componentName As Object) As Boolean

    ''' <summary>Gets or sets the suppressed status of the component.</summary>
    ''' <param name="componentName">The component occurrence full name to change.</param>
    ''' <value>True if the component is suppressed, False otherwise.</value>
    Property Suppressed(componentName As Object) As Boolean

    ''' <summary>Gets or sets the active status of the component.</summary>
    ''' <param name="componentName">The component occurrence full name.</param>
    ''' <value>True if the component is active, False otherwise.</value>
    Property Activity(componentName As Object) As Boolean

    ''' <summary>Gets or sets the "isActive" status of a compo.</summary>
    ''' <param name="componentName">The component occurrence full name.</param>
    ''' <value>True if the component is active, False otherwise.</value>
    Property iCompoIsActive(componentName As Object) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the component.</summary>
    ''' <param name="componentName">The component occurrence full name.</param>
    ''' <value>True if the component is active, False otherwise.</value>
    Property iComponentIsActive(componentName As Object) As Boolean

    ''' <summary>Gets or sets the color of the component.</summary>
    ''' <param name="componentName">The component occurrence full name to change the color of.</param>
    ''' <value>A valid color name contained in Default Colors or Custom Colors.</value>
    Property Color(componentName As Object) As String

    ''' <summary>Gets or sets the visible status of the component.</summary>
    ''' <param name="componentName">The component occurrence full name.</param>
    ''' <value>True if the component is visible, False otherwise.</value>
    Property Visible(componentName As Object) As Boolean

    ''' <summary>Gets or sets the active model state.</summary>
    ''' <param name="componentName">The component occurrence full name. Set to empty for top-level representation.</param>
    ''' <value>The name of the model state to set active.</value>
    Property ActiveModelState(componentName As Object) As String

    ''' <summary>If set to true, will skip saving this document and all sub-components before launching drawing. Call SaveDoc(false) to save just this document.</summary>
    Property SkipDocumentSave As Boolean

    ''' <summary>Sets the member edit scope of any re-opened document.</summary>
    ''' <value>A MemberEditScopeEnum value.</value>
    WriteOnly Property MemberEditScope As MemberEditScopeEnum

    ''' <summary>Suppresses a component.</summary>
    ''' <param name="componentName">The component occurrence full name.</param>
    ''' <remarks>If the component occurrence full name is an entire assembly, then all of its children are suppressed.</remarks>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Sub Suppress(componentName As Object)

    ''' <summary>Unsuppresses a component.</summary>
    ''' <param name="componentName">The component occurrence full name.</param>
    ''' <remarks>If the component occurrence full name is an entire assembly, then all of its children are unsuppressed.</remarks>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Sub Unsuppress(componentName As Object)

    ''' <summary>Adds a file to the drawing resources.</summary>
    ''' <param name="drawingFileName">The filename (including extension) to add.</param>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Sub AddDrawingName(drawingFileName As String)

    ''' <summary>Substitutes the specified component occurrence file with another.</summary>
    ''' <param name="componentName">The component occurrence full name.</param>
    ''' <param name="newFileName">The new filename.</param>
    ''' <param name="replaceAll">Indicates whether to replace all occurrences of the component.</param>
    ''' <param name="ignoreError">When True, does not throw an exception if the replace command fails.</param>
    ''' <remarks>If the platform cannot accomplish the replacement and ignoreError is set to True, then no error is thrown and the rule proceeds.</remarks>
    Sub Replace(componentName As Object, newFileName As String, replaceAll As Boolean, Optional ignoreError As Boolean = False)

    ''' <summary>Replaces an iPart component with a member row of the specified factory file.</summary>
    ''' <param name="componentName">The component name. It can be a file name without path. Then the full path will be retrieved from the document hierarchy. It can be a full file name with path. Then the file path will be parsed and resolved.</param>
    ''' <param name="newFileName">The iPart Factory.</param>
    ''' <param name="replaceAll">Occurrences or all instances.</param>
    ''' <param name="rowSpec">Either the row number, derived part number, or an object array parameter look-up pairs.</param>
    ''' <param name="customInput">Optional custom input values for the member.</param>
    Sub ReplaceiPart(componentName As Object, newFileName As String, replaceAll As Boolean, rowSpec As Object, ParamArray customInput As Object())

    ''' <summary>Replaces one component with another by suppression.</summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Sub ReplaceBySuppression(componentNameA As Object, componentNameB As Object)

End Interface
