' Gathers a rule's helpers into one disposable provider: parameter, iProperty, multi-value,
' component, constraint, joint, feature, sketch, measure, table-row, Excel and form interfaces. It
' also holds wrappers for the current document, assembly, drawing and BOM.
Imports Inventor

Public Interface IStandardObjectProvider
	Inherits IDisposable
	Inherits IAssetNameLanguageProvider

	ReadOnly Property Parameter As IParamDynamic
	ReadOnly Property iProperties As IiProperties
	ReadOnly Property MultiValue As IMultiValueParam
	ReadOnly Property Component As ICadComponent
	ReadOnly Property Constraint As IAssemConstraint
	ReadOnly Property Joint As IAssemJoint
	ReadOnly Property Feature As ICadFeature
	ReadOnly Property WorkPlane As ICadWorkPlane
	ReadOnly Property Sketch As ICadSketch
	ReadOnly Property Measure As ICadMeasure

	ReadOnly Property iPart As IiPartRowChanger
	''' <summary>
	''' iPart and iAssembly share the IiPartRowChanger type, so one row-changer contract serves
	''' both.
	''' </summary>
	ReadOnly Property iAssembly As IiPartRowChanger
	ReadOnly Property iFeature As IiFeatureRowChanger
	ReadOnly Property GoExcel As IGoExcel
	ReadOnly Property SheetMetal As ISheetMetal
	ReadOnly Property SharedVariable As ISharedVariable

       ReadOnly Property iLogicVb As ILowLevelSupport
       ''' <summary>
       ''' iLogicVb and InventorVb are both typed ILowLevelSupport.
       ''' </summary>
       ReadOnly Property InventorVb As ILowLevelSupport

       ReadOnly Property iLogicForm As IiLogicForm
	ReadOnly Property Logger As IRuleLogger

	ReadOnly Property ThisDocument As ICadDoc
	ReadOnly Property ThisAssembly As IManagedAssembly
	ReadOnly Property ThisDrawing As IManagedDrawing
	ReadOnly Property ThisBom As ICadBom

End Interface
