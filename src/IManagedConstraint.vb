' Exposes a managed constraint's native constraint, iMate result and settable active state.
Imports Inventor

Public Interface IManagedConstraint
    ReadOnly Property Constraint As AssemblyConstraint

    ReadOnly Property iMateResult As Inventor.iMateResult

    Property IsActive As Boolean
End Interface
