' Declares named component patterns in an assembly. The default property looks a pattern up by
' name, and Delete removes one by name. Three Add methods build circular, rectangular or
' feature-based patterns from a ComponentOrPattern source, each returning a ManagedPattern.
Imports Autodesk.iLogic.Types

Public Interface IManagedPatterns

    Default ReadOnly Property Item(patternName As String) As ManagedPattern

#Region "Delete"

    Sub Delete(patternName As String)

#End Region


#Region "Add Routines"

    ''' <summary>
    ''' The axis is given as a component plus entity name; axisNaturalDirection defaults to True and
    ''' lockRotation to False.
    ''' </summary>
    Function AddCircular(patternName As String, parentComponents As ComponentOrPattern, count As Integer, angleOffset As Double, axisComponent As ComponentArgument, axisEntityName As String, Optional axisNaturalDirection As Boolean = True, Optional lockRotation As Boolean = False) As ManagedPattern

    ''' <summary>
    ''' The column direction is required, while rowCount and rowOffset are nullable and every row
    ''' argument defaults to Nothing, so a call may give the column direction alone.
    ''' </summary>
    Function AddRectangular(patternName As String, parentComponents As ComponentOrPattern, columnCount As Integer, columnOffset As Double, columnComponent As ComponentArgument, columnEntityName As String, Optional columnNaturalDirection As Boolean = True, Optional rowCount As Integer? = Nothing, Optional rowOffset As Double? = Nothing, Optional rowComponent As ComponentArgument = Nothing, Optional rowEntityName As String = Nothing, Optional rowNaturalDirection As Boolean = True) As ManagedPattern

    Function AddFeatureBased(patternName As String, parentComponents As ComponentOrPattern, featurePatternComponent As ComponentArgument, featurePatternName As String) As ManagedPattern

#End Region

End Interface
