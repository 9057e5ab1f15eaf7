Imports System.Collections
Imports Autodesk.iLogic.Types
Imports Inventor

''' <summary>Collection of managed components in an assembly.</summary>
Public Interface IManagedComponents
    Inherits IEnumerable

    ''' <summary>Adds a part to the assembly.</summary>
    ''' <param name="occName">The occurrence name.</param>
    ''' <param name="file">The file name.</param>
    ''' <param name="position">Optional position of the added component in the assembly. Use a Point or Matrix to define an absolute component position in global coordinate system. The default value Nothing will place the new component at the origin of the assembly using the Matrix() constructor.</param>
    ''' <param name="grounded">Set it to True to indicate that the component should be grounded and don't set if the grounding should not be changed.</param>
    ''' <param name="visible">Determines whether the component is visible.</param>
    ''' <param name="appearance">Optional parameter, the appearance of the subcomponent added by this rule will be set to the named appearance. When left unset, the native component's appearance property is unchanged. Works if the native file is a part doc type only.</param>
    ''' <returns>The managed occurrence object for the added part.</returns>
    Function Add(occName As String, file As String, Optional position As PointOrMatrix = Nothing, Optional grounded As Boolean? = Nothing, Optional visible As Boolean? = Nothing, Optional appearance As StringOrAsset = Nothing) As ManagedComponentOccurrence

    ''' <summary>Adds a part with a specified model state.</summary>
    ''' <param name="occName">The occurrence name.</param>
    ''' <param name="file">The file name.</param>
    ''' <param name="modelStateName">The model state name.</param>
    ''' <param name="position">Optional position of the added component in the assembly. Use a Point or Matrix to define an absolute component position in global coordinate system. The default value Nothing will place the new component at the origin of the assembly using the Matrix() constructor.</param>
    ''' <param name="grounded">Set it to True to indicate that the component should be grounded and don't set if the grounding should not be changed.</param>
    ''' <param name="visible">Determines whether the component is visible.</param>
    ''' <param name="appearance">Optional parameter, the appearance of the subcomponent added by this rule will be set to the named appearance. When left unset, the native component's appearance property is unchanged. Works if the native file is a part doc type only.</param>
    ''' <returns>The managed occurrence object for the added part.</returns>
    ''' <example>This example shows the how to add a part with the MyModelName model state:
    ''' <code>
    ''' oAssy.Components.AddWithModelState("TestOccName", ThisDoc.Path &amp; "\test.ipt", "MyModelName")
    ''' </code></example>
    Function AddWithModelState(occName As String, file As String, modelStateName As String, Optional position As PointOrMatrix = Nothing, Optional grounded As Boolean? = Nothing, Optional visible As Boolean? = Nothing, Optional appearance As StringOrAsset = Nothing) As ManagedComponentOccurrence

    ''' <summary>Adds an iPart to the assembly based on a specific row number or part number.</summary>
    ''' <param name="occName">The occurrence name.</param>
    ''' <param name="factoryFile">The factory file path.</param>
    ''' <param name="row">The row number for the iPart.</param>
    ''' <param name="position">Optional position of the added component in the assembly. Use a Point or Matrix to define an absolute component position in global coordinate system. The default value Nothing will place the new component at the origin of the assembly using the Matrix() constructor.</param>
    ''' <param name="grounded">Set it to True to indicate that the component should be grounded and don't set if the grounding should not be changed.</param>
    ''' <param name="visible">Determines whether the component is visible.</param>
    ''' <param name="appearance">Optional parameter, the appearance of the subcomponent added by this rule will be set to the named appearance. When left unset, the native component's appearance property is unchanged. Works if the native file is a part doc type only.</param>
    ''' <returns>The managed occurrence object for the added part.</returns>
    Function AddiPart(occName As String, factoryFile As String, row As Integer, Optional position As PointOrMatrix = Nothing, Optional grounded As Boolean? = Nothing, Optional visible As Boolean? = Nothing, Optional appearance As StringOrAsset = Nothing) As ManagedComponentOccurrence

    ''' <summary>Adds an iPart to the assembly based on parameter values.</summary>
    ''' <param name="occName">The occurrence name.</param>
    ''' <param name="factoryFile">The factory file path.</param>
    ''' <param name="findRow">Name and value pairs of parameters.</param>
    ''' <param name="position">Optional position of the added component in the assembly. Use a Point or Matrix to define an absolute component position in global coordinate system. The default value Nothing will place the new component at the origin of the assembly using the Matrix() constructor.</param>
    ''' <param name="grounded">Set it to True to indicate that the component should be grounded and don't set if the grounding should not be changed.</param>
    ''' <param name="visible">Determines whether the component is visible.</param>
    ''' <param name="appearance">Optional parameter, the appearance of the subcomponent added by this rule will be set to the named appearance. When left unset, the native component's appearance property is unchanged. Works if the native file is a part doc type only.</param>
    ''' <returns>The managed occurrence object for the added part.</returns>
    Function AddiPart(occName As String, factoryFile As String, findRow() As Object, Optional position As PointOrMatrix = Nothing, Optional grounded As Boolean? = Nothing, Optional visible As Boolean? = Nothing, Optional appearance As StringOrAsset = Nothing) As ManagedComponentOccurrence

    ''' <summary>Adds a Content Center part to the assembly.</summary>
    ''' <param name="occName">The occurrence name.</param>
    ''' <param name="ccPath">The IParts file path.</param>
    ''' <param name="familyName">The family name.</param>
    ''' <param name="designation">The designation.</param>
    ''' <param name="position">Optional position of the added component in the assembly. Use a Point or Matrix to define an absolute component position in global coordinate system. The default value Nothing will place the new component at the origin of the assembly using the Matrix() constructor.</param>
    ''' <param name="grounded">Set it to True to indicate that the component should be grounded and don't set if the grounding should not be changed.</param>
    ''' <param name="visible">Determines whether the component is visible.</param>
    ''' <param name="appearance">Optional parameter, the appearance of the subcomponent added by this rule will be set to the named appearance. When left unset, the native component's appearance property is unchanged. Works if the native file is a part doc type only.</param>
    ''' <returns>The managed occurrence object for the added part.</returns>
    Function AddContentCenterPart(occName As String, ccPath As String, familyName As String, designation As String, Optional position As PointOrMatrix = Nothing, Optional grounded As Boolean? = Nothing, Optional visible As Boolean? = Nothing, Optional appearance As StringOrAsset = Nothing) As ManagedComponentOccurrence

    ''' <summary>Adds a Content Center part to the assembly.</summary>
    ''' <param name="occName">The occurrence name.</param>
    ''' <param name="ccPath">The IParts file path.</param>
    ''' <param name="familyName">The family name.</param>
    ''' <param name="findRow">Name and value pairs of parameters.</param>
    ''' <param name="position">Optional position of the added component in the assembly. Use a Point or Matrix to define an absolute component position in global coordinate system. The default value Nothing will place the new component at the origin of the assembly using the Matrix() constructor.</param>
    ''' <param name="grounded">Set it to True to indicate that the component should be grounded and don't set if the grounding should not be changed.</param>
    ''' <param name="visible">Determines whether the component is visible.</param>
    ''' <param name="appearance">Optional parameter, the appearance of the subcomponent added by this rule will be set to the named appearance. When left unset, the native component's appearance property is unchanged. Works if the native file is a part doc type only.</param>
    ''' <returns>The managed occurrence object for the added part.</returns>
    Function AddContentCenterPart(occName As String, ccPath As String, familyName As String, findRow() As Object, Optional position As PointOrMatrix = Nothing, Optional grounded As Boolean? = Nothing, Optional visible As Boolean? = Nothing, Optional appearance As StringOrAsset = Nothing) As ManagedComponentOccurrence

    ''' <summary>Adds a Content Center part to the assembly with customized values.</summary>
    ''' <param name="occName">The occurrence name. This is an input parameter.</param>
    ''' <param name="ccPath">The Content Center IParts file path.</param>
    ''' <param name="familyName">The family name.</param>
    ''' <param name="findRow">Name and value pair array of parameters. The member pair must be in the factory.</param>
    ''' <param name="customValues">The values for non-member parameters. These must be name and value pairs and name and value pairs are added to the native component custom values. All parameters are inputs to PartMgr.AddCustomPart with corresponding name designation.</param>
    ''' <param name="asCustom">Specifies either to create the part as a "custom" part in Content Center.</param>
    ''' <param name="partFolder">The name of the folder to place the part in if created in "custom" mode.</param>
    ''' <param name="partFilename">The name of the .ipt file used to create the part and any drawings that are created from the part. If left Nothing, the file name will be automatically generated.</param>
    ''' <param name="position">Optional position of the added component in the assembly. Use a Point or Matrix to define an absolute component position in global coordinate system. The default value Nothing will place the new component at the origin of the assembly using the Matrix() constructor.</param>
    ''' <param name="grounded">Set it to True to indicate that the component should be grounded and don't set if the grounding should not be changed.</param>
    ''' <param name="visible">Determines whether the component is visible.</param>
    ''' <param name="appearance">Optional parameter, the appearance of the subcomponent added by this rule will be set to the named appearance. When left unset, the native component's appearance property is unchanged. Works if the native file is a part doc type only.</param>
    ''' <returns>The managed occurrence object for the added part.</returns>
    Function AddCustomContentCenterPart(occName As String, ccPath As String, familyName As String, findRow() As Object, customValues() As Object, Optional asCustom As Boolean = True,
    Optional partFolder As String = Nothing, Optional partFilename As String = Nothing, Optional position As PointOrMatrix = Nothing, Optional grounded As Boolean? = Nothing, Optional visible As Boolean? = Nothing, Optional appearance As StringOrAsset = Nothing) As ManagedComponentOccurrence

    ''' <summary>Deletes the component.</summary>
    ''' <param name="occName">The occurrence name.</param>
    Sub Delete(occName As String)

    ''' <summary>Retrieves the component wrapper object by name.</summary>
    ''' <param name="occName">The component occurrence name.</param>
    ''' <returns>The managed component occurrence.</returns>
    ''' <remarks>The wrapper allows to get and set arbitrary properties on a component.</remarks>
    Default ReadOnly Property Item(ByVal occName As ComponentArgument) As ManagedComponentOccurrence

    ''' <summary>Gets the number of components in this collection.</summary>
    ReadOnly Property Count As Integer

    ''' <summary>Accesses the language used for Content Center part file properties and family names.</summary>
    Property ContentCenterLanguage As String

    ''' <summary>Accepted tolerance value.</summary>
    ''' <value>Tolerance value in document units. "AddiPart" will look for an iPart member whose designation parameters match in value, any value with the tolerance.</value>
    Property TableSearchTolerance As Double

End Interface
