' Declares the contract for named assembly constraints. Each Add method takes a constraint name
' and two components, each passed as a ComponentArgument and paired with a named entity, iMate or
' UCS. It also takes optional geometry settings and returns an IManagedConstraint. Delete removes
' a constraint by that same name. Geometry is identified by name strings rather than native
' objects, and optional amounts such as offset, angle, distance and ratio are typed Object, so
' their accepted forms are set by the implementation.
Imports Inventor
Imports Autodesk.iLogic.Types

''' <summary>
''' Every Add method puts the constraint name first and then the first component with its entity
''' before the second, so arguments follow one fixed order across all constraint kinds.
''' </summary>
Public Interface IManagedConstraints
    ''' <summary>
    ''' Pairs two named iMates, one on each component, with no further geometry options to set.
    ''' </summary>
    Function AddByiMates(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal iMateName1 As String, ByVal component2 As ComponentArgument, ByVal iMateName2 As String) As IManagedConstraint
    ''' <summary>
    ''' Mixes kinds: the first side is an iMate and the second a named entity, with an optional bias
    ''' point for that entity and an angle-reversal flag that defaults to False.
    ''' </summary>
    Function AddByiMateAndEntity(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal iMateName1 As String, ByVal component2 As ComponentArgument, ByVal entityName As String, Optional ByVal entityBiasPoint As Object = Nothing, Optional ByVal angleEntityReversed As Boolean = False) As IManagedConstraint

    ''' <summary>
    ''' The solution type defaults to kDirectedSolution, and the reference-vector component and
    ''' entity name both default to Nothing, following the same component-plus-name pattern as the
    ''' two main sides.
    ''' </summary>
    Function AddAngle(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal entityName1 As String, ByVal component2 As ComponentArgument, ByVal entityName2 As String, Optional ByVal angle As Object = Nothing, Optional ByVal solutionType As AngleConstraintSolutionTypeEnum = AngleConstraintSolutionTypeEnum.kDirectedSolution, Optional ByVal refVecComponent As ComponentArgument = Nothing, Optional ByVal refEntityName As String = Nothing, Optional ByVal biasPoint1 As Object = Nothing, Optional ByVal biasPoint2 As Object = Nothing) As IManagedConstraint
    ''' <summary>
    ''' The offset and both bias points are optional and default to Nothing.
    ''' </summary>
    Function AddFlush(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal entityName1 As String, ByVal component2 As ComponentArgument, ByVal entityName2 As String, Optional ByVal offset As Object = Nothing, Optional ByVal biasPoint1 As Object = Nothing, Optional ByVal biasPoint2 As Object = Nothing) As IManagedConstraint
    Function AddInsert(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal entityName1 As String, ByVal component2 As ComponentArgument, ByVal entityName2 As String, Optional ByVal axesOpposed As Boolean = False, Optional ByVal distance As Object = Nothing, Optional ByVal lockRotation As Boolean = False, Optional ByVal biasPoint1 As Object = Nothing, Optional ByVal biasPoint2 As Object = Nothing) As IManagedConstraint
    ''' <summary>
    ''' Both inference types default to kNoInference and the solution type to kNoSolutionType, so a
    ''' plain call passes only names and components.
    ''' </summary>
    Function AddMate(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal entityName1 As String, ByVal component2 As ComponentArgument, ByVal entityName2 As String, Optional ByVal offset As Object = Nothing, Optional ByVal e1InferredType As InferredTypeEnum = InferredTypeEnum.kNoInference, Optional ByVal e2InferredType As InferredTypeEnum = InferredTypeEnum.kNoInference, Optional ByVal solutionType As MateConstraintSolutionTypeEnum = MateConstraintSolutionTypeEnum.kNoSolutionType, Optional ByVal biasPoint1 As Object = Nothing, Optional ByVal biasPoint2 As Object = Nothing) As IManagedConstraint
    Function AddRotate(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal entityName1 As String, ByVal component2 As ComponentArgument, ByVal entityName2 As String, Optional ByVal ratio As Object = Nothing, Optional ByVal forwardDirection As Boolean = False, Optional ByVal asRotateTranslate As Boolean = False, Optional ByVal biasPoint1 As Object = Nothing, Optional ByVal biasPoint2 As Object = Nothing) As IManagedConstraint
    ''' <summary>
    ''' The only method with a third required component/name pair, which names the symmetry plane;
    ''' normalsOpposed defaults to True, unlike the other Boolean options here, which default to
    ''' False.
    ''' </summary>
    Function AddSymmetry(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal entityName1 As String, ByVal component2 As ComponentArgument, ByVal entityName2 As String, ByVal symmetryPlaneComponent As ComponentArgument, ByVal symmetryPlane As String, Optional ByVal normalsOpposed As Boolean = True, Optional ByVal e1InferredType As InferredTypeEnum = InferredTypeEnum.kNoInference, Optional ByVal e2InferredType As InferredTypeEnum = InferredTypeEnum.kNoInference) As IManagedConstraint
    Function AddTangent(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal entityName1 As String, ByVal component2 As ComponentArgument, ByVal entityName2 As String, Optional ByVal insideTangency As Boolean = False, Optional ByVal offset As Object = Nothing, Optional ByVal biasPoint1 As Object = Nothing, Optional ByVal biasPoint2 As Object = Nothing) As IManagedConstraint
    Function AddTransitional(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal entityName1 As String, ByVal component2 As ComponentArgument, ByVal entityName2 As String, Optional ByVal biasPoint1 As Object = Nothing, Optional ByVal biasPoint2 As Object = Nothing) As IManagedConstraint
    ''' <summary>
    ''' Takes a separate optional offset for each of the x, y and z axes, plus an optional array of
    ''' linked constraint names that defaults to Nothing.
    ''' </summary>
    Function AddUcsToUcs(ByVal constraintName As String, ByVal component1 As ComponentArgument, ByVal ucsName1 As String, ByVal component2 As ComponentArgument, ByVal ucsName2 As String, Optional ByVal xOffset As Object = Nothing, Optional ByVal yOffset As Object = Nothing, Optional ByVal zOffset As Object = Nothing, Optional ByVal linkedConstraintNames As String() = Nothing) As IManagedConstraint
    ''' <summary>
    ''' Only the name is taken, so the name given to an Add call is the key for later removal.
    ''' </summary>
    Sub Delete(ByVal constraintName As String)
End Interface
