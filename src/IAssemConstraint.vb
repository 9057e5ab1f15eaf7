Imports Inventor

''' <summary>
''' Represents a collection of assembly constraints. Contains functions so that the constraints
''' can be accessed by name.
''' </summary>
''' <remarks>
''' Note that you can also change the properties on the objects obtained using
''' iLogicVb.Automation.Constraints(string) instead of using the name-based functions provided by
''' this object.
''' </remarks>
Public Interface IAssemConstraint

    ''' <summary>Gets or sets the "isActive" status of the constraint.</summary>
    ''' <param name="constraintName">The constraint to change.</param>
    ''' <value>True if the constraint is active, False otherwise.</value>
    Default Property IsActive(constraintName As String) As Boolean

    ''' <summary>Gets or sets the suppressed status of the constraint.</summary>
    ''' <param name="constraintName">The constraint to change.</param>
    ''' <value>True if the constraint is suppressed, False otherwise.</value>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Property Suppressed(constraintName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the constraint.</summary>
    ''' <param name="componentOrDocName">The component or part name that contains the constraint.</param>
    ''' <param name="constraintName">The constraint to change.</param>
    ''' <value>True if the constraint is active, False otherwise.</value>
    Default Property IsActive(componentOrDocName As Object, constraintName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the constraint.</summary>
    ''' <param name="docName">The document name that contains the constraint.</param>
    ''' <param name="constraintName">The constraint to change.</param>
    ''' <value>True if the constraint is active, False otherwise.</value>
    Property IsActiveInDoc(docName As String, constraintName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the constraint.</summary>
    ''' <param name="compoName">The component name that contains the constraint.</param>
    ''' <param name="constraintName">The constraint to change.</param>
    ''' <value>True if the constraint is active, False otherwise.</value>
    ''' <remarks>This is the same function as "IsActiveInComponent"</remarks>
    Property IsActiveInCompo(compoName As Object, constraintName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the constraint.</summary>
    ''' <param name="compoName">The component name that contains the constraint.</param>
    ''' <param name="constraintName">The constraint to change.</param>
    ''' <value>True if the constraint is active, False otherwise.</value>
    ''' <remarks>This is the same function as "IsActiveInCompo"</remarks>
    Property IsActiveInComponent(compoName As Object, constraintName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the constraint.</summary>
    ''' <param name="componentName">The subassembly or part occurrence name that contains the constraint.</param>
    ''' <param name="constraintName">The constraint to change.</param>
    ''' <value>True if the constraint is active, False otherwise.</value>
    ''' <remarks>This rule should be running inside a subassembly or part.</remarks>
    Property IsActiveInSubassembly(componentName As Object, constraintName As String) As Boolean

    ''' <summary>Gets or sets the suppressed status of the constraint.</summary>
    ''' <param name="componentName">The subassembly or part occurrence name that contains the constraint.</param>
    ''' <param name="constraintName">The constraint to change.</param>
    ''' <value>True if the constraint is suppressed, False otherwise.</value>
    ''' <remarks>This rule should be running inside a subassembly or part.</remarks>
    Property SuppressedInSubassembly(componentName As Object, constraintName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the iMate constraint.</summary>
    ''' <param name="iMateDefinitionName">The iMate Definition name to change.</param>
    ''' <value>True if the iMate definition is active, False otherwise.</value>
    ''' <remarks>This rule should be running inside a subassembly or part.</remarks>
    Property iMateDefIsActive(iMateDefinitionName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the iMate constraints.</summary>
    ''' <param name="componentOrDocName">The component or part name that contains the constraint</param>
    ''' <param name="iMateDefinitionName">The iMate Definition name to change.</param>
    ''' <value>True if the iMate definition is active, False otherwise.</value>
    ''' <remarks>This rule should be running inside a subassembly or part.</remarks>
    Property iMateDefIsActive(componentOrDocName As Object, iMateDefinitionName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the constraint.</summary>
    ''' <param name="docName">The document name that contains the iMate definition.</param>
    ''' <param name="constraintName">The iMate definition name to change.</param>
    ''' <value>True if the constraint definition is active, False otherwise.</value>
    Property iMateDefIsActiveInDoc(docName As String, constraintName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the constraint.</summary>
    ''' <param name="compoName">The component name that contains the iMate definition.</param>
    ''' <param name="constraintName">The iMate definition name to change.</param>
    ''' <value>True if the constraint definition is active, False otherwise.</value>
    ''' <remarks>This is the same function as "iMateDefIsActiveInComponent"</remarks>
    Property iMateDefIsActiveInCompo(compoName As Object, constraintName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the constraint.</summary>
    ''' <param name="compoName">The component name that contains the iMate definition.</param>
    ''' <param name="constraintName">The iMate definition name to change.</param>
    ''' <value>True if the constraint definition is active, False otherwise.</value>
    ''' <remarks>This is the same function as "iMateDefIsActiveInCompo"</remarks>
    Property iMateDefIsActiveInComponent(compoName As Object, constraintName As String) As Boolean

    ''' <summary>Sets the member edit scope of any re-opened document.</summary>
    ''' <value>A MemberEditScopeEnum value.</value>
    WriteOnly Property MemberEditScope As MemberEditScopeEnum

End Interface
