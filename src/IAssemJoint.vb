Imports Inventor

''' <summary>
''' Represents a collection of assembly joints. Contains functions so that
''' the joints can be accessed by name. Entities with multiple joints
''' can be accessed by name using "JointName" or "JointNameJ1" and
''' optionally "JointNameCAxis".
''' </summary>
''' <remarks>
''' Note that you can also change the properties on the objects obtained using
''' iLogicVb.Automation.constraints(string) instead of using the name-based functions provided by
''' this object.
''' </remarks>
Public Interface IAssemJoint

    ''' <summary>Gets or sets the active status of a joint.</summary>
    ''' <param name="jointName">The joint to change.</param>
    ''' <value>True if the joint is active, False otherwise.</value>
    Default Property IsActive(jointName As String) As Boolean

    ''' <summary>Gets or sets the active status of a joint.</summary>
    ''' <param name="componentOrDocName">The component or part name that contains the joint.</param>
    ''' <param name="jointName">The joint to change.</param>
    ''' <value>True if the constraint is active, False otherwise.</value>
    Default Property IsActive(componentOrDocName As Object, jointName As String) As Boolean

    ''' <summary>Gets or sets the suppressed status of a joint.</summary>
    ''' <param name="jointName">The joint to change.</param>
    ''' <value>True if the joint is suppressed, False otherwise.</value>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Property Suppressed(jointName As String) As Boolean

    ''' <summary>Gets or sets the active state of a constraint.</summary>
    ''' <param name="componentName">The subassembly or part occurrence name that contains the constraint.</param>
    ''' <param name="jointName">The joint to change.</param>
    ''' <value>True if the joint is active, False otherwise.</value>
    ''' <remarks>This rule should be running inside a subassembly or part.</remarks>
    Property IsActiveInSubassembly(componentName As Object, jointName As String) As Boolean

    ''' <summary>Gets or sets the suppressed state of a constraint.</summary>
    ''' <param name="componentName">The subassembly or part occurrence name that contains the constraint.</param>
    ''' <param name="jointName">The joint to change.</param>
    ''' <value>True if the joint is suppressed, False otherwise.</value>
    ''' <remarks>This rule should be running inside a subassembly or part.</remarks>
    Property SuppressedInSubassembly(componentName As Object, jointName As String) As Boolean

    ''' <summary>Sets the member edit scope of any re-opened document.</summary>
    ''' <value>A MemberEditScopeEnum value.</value>
    WriteOnly Property MemberEditScope As MemberEditScopeEnum

End Interface
