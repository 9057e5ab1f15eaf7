Imports System.ComponentModel

''' <summary>Provides commands to modify work planes.</summary>
Public Interface ICadWorkPlane
    ''' <summary>Flips the normal of a work plane.</summary>
    ''' <param name="workPlaneName">The name of the work plane.</param>
    ''' <param name="refAxisName">The name of the reference axis.</param>
    Sub FlipNormal(workPlaneName As String, refAxisName As String)

    ''' <summary>Redefines a work plane from other objects.</summary>
    ''' <param name="workPlaneName">The name of the work plane.</param>
    ''' <param name="objectA">The first defining object.</param>
    ''' <param name="objectB">The optional second defining object.</param>
    ''' <param name="objectC">The optional third defining object.</param>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Sub Redefine(workPlaneName As String, objectA As Object, Optional objectB As Object = Nothing, Optional objectC As Object = Nothing)

    ''' <summary>Redefines a work plane from an origin and two axis directions.</summary>
    ''' <param name="workPlaneName">The name of the work plane.</param>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Sub Redefine(workPlaneName As String, originX As Double, originY As Double, originZ As Double, xAxisX As Double, xAxisY As Double, xAxisZ As Double, yAxisX As Double, yAxisY As Double, yAxisZ As Double)
End Interface
