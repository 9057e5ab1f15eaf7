Imports System.ComponentModel
Imports Inventor

''' <summary>Provides access to the features in a part or assembly document.</summary>
Public Interface ICadFeature

    ''' <summary>Gets the native Inventor feature for a given feature name.</summary>
    ''' <param name="featureName">The feature name.</param>
    Default ReadOnly Property InventorFeature(featureName As String) As PartFeature

    ''' <summary>Gets the native Inventor feature for a given feature name.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    Default ReadOnly Property InventorFeature(componentOrDocName As Object, featureName As String) As PartFeature

    ''' <summary>Gets or sets the "isActive" status of the feature.</summary>
    ''' <param name="featureName">The feature name.</param>
    ''' <value>True if the feature is active, False otherwise.</value>
    Property IsActive(featureName As String) As Boolean

    ''' <summary>Gets or sets the "isActive" status of the feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    ''' <value>True if the feature is active, False otherwise.</value>
    Property IsActive(componentOrDocName As Object, featureName As String) As Boolean

    ''' <summary>Gets or sets the suppressed status of the feature.</summary>
    ''' <param name="featureName">The feature name.</param>
    ''' <value>True if the feature is suppressed, False otherwise.</value>
    Property Suppressed(featureName As String) As Boolean

    ''' <summary>Gets or sets the suppressed status of the feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    ''' <value>True if the feature is suppressed, False otherwise.</value>
    Property Suppressed(componentOrDocName As Object, featureName As String) As Boolean

    ''' <summary>Gets or sets the active status of the feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    ''' <value>True if the feature is active, False otherwise.</value>
    Property Activity(componentOrDocName As Object, featureName As String) As Boolean

    ''' <summary>Gets or sets the sketch of the feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    ''' <value>The sketch name.</value>
    Property Sketch(componentOrDocName As Object, featureName As String) As String

    ''' <summary>Gets or sets the color of the feature.</summary>
    ''' <param name="featureName">The feature name.</param>
    ''' <value>The color name.</value>
    Property Color(featureName As String) As String

    ''' <summary>Gets or sets the color of the feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    ''' <value>The color name.</value>
    Property Color(componentOrDocName As Object, featureName As String) As String

    ''' <summary>Gets the thread type of the feature.</summary>
    ''' <param name="featureName">The feature name.</param>
    ReadOnly Property ThreadType(featureName As String) As String

    ''' <summary>Gets the thread type of the feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    ReadOnly Property ThreadType(componentOrDocName As Object, featureName As String) As String

    ''' <summary>Gets or sets the thread designation of the feature.</summary>
    ''' <param name="featureName">The feature name.</param>
    Property ThreadDesignation(featureName As String) As String

    ''' <summary>Gets or sets the thread designation of the feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    Property ThreadDesignation(componentOrDocName As Object, featureName As String) As String

    ''' <summary>Gets or sets the thread class of the feature.</summary>
    ''' <param name="featureName">The feature name.</param>
    Property ThreadClass(featureName As String) As String

    ''' <summary>Gets or sets the thread class of the feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    Property ThreadClass(componentOrDocName As Object, featureName As String) As String

    ''' <summary>Sets the member edit scope of any re-opened document.</summary>
    ''' <value>A MemberEditScopeEnum value.</value>
    WriteOnly Property MemberEditScope As MemberEditScopeEnum

    ''' <summary>Sets the thread type, designation and class of the feature.</summary>
    ''' <param name="featureName">The feature name.</param>
    ''' <param name="threadType">The thread type.</param>
    ''' <param name="threadDesignation">The thread designation.</param>
    ''' <param name="threadClass">The thread class.</param>
    Sub SetThread(featureName As String, threadType As String, threadDesignation As String, threadClass As String)

    ''' <summary>Sets the thread type, designation and class of the feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    ''' <param name="threadType">The thread type.</param>
    ''' <param name="threadDesignation">The thread designation.</param>
    ''' <param name="threadClass">The thread class.</param>
    Sub SetThread(componentOrDocName As Object, featureName As String, threadType As String, threadDesignation As String, threadClass As String)

    ''' <summary>Suppresses a feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Sub Suppress(componentOrDocName As Object, featureName As String)

    ''' <summary>Unsuppresses a feature.</summary>
    ''' <param name="componentOrDocName">The component or document name that contains the feature.</param>
    ''' <param name="featureName">The feature name.</param>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Sub Unsuppress(componentOrDocName As Object, featureName As String)

End Interface
