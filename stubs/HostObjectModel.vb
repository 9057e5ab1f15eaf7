' Stand-in for the CAD host program's object model, which is not to be had here: the types and
' enum members that the library names, with no members and no behaviour.

Namespace Inventor

	''' <summary>
	''' Unlike the host's Application interface, which exposes documents and the rest of its object
	''' model, this one and every interface below declare no members.
	''' </summary>
	Public Interface Application
	End Interface
	Public Interface AngularGeneralDimension
	End Interface
	Public Interface AssemblyConstraint
	End Interface
	Public Interface AssemblyDocument
	End Interface
	Public Interface Balloon
	End Interface
	Public Interface Balloons
	End Interface
	Public Interface BalloonStyle
	End Interface
	Public Interface Centerline
	End Interface
	Public Interface Centerlines
	End Interface
	Public Interface Centermark
	End Interface
	Public Interface Centermarks
	End Interface
	Public Interface CentermarkStyle
	End Interface
	Public Interface ComponentOccurrence
	End Interface
	Public Interface DiameterGeneralDimension
	End Interface
	Public Interface DimensionStyle
	End Interface
	Public Interface Document
	End Interface
	Public Interface DrawingDimension
	End Interface
	Public Interface DrawingDimensions
	End Interface
	Public Interface DrawingDocument
	End Interface
	Public Interface DrawingNote
	End Interface
	Public Interface DrawingNotes
	End Interface
	Public Interface DrawingView
	End Interface
	Public Interface DrawingViews
	End Interface
	Public Interface GeneralDimension
	End Interface
	Public Interface GeneralDimensions
	End Interface
	Public Interface GeneralNote
	End Interface
	Public Interface GeneralNotes
	End Interface
	Public Interface GeometryIntent
	End Interface
	Public Interface HoleThreadNote
	End Interface
	Public Interface HoleThreadNotes
	End Interface
	Public Interface iMateResult
	End Interface
	Public Interface InventorServerObject
	End Interface
	Public Interface Layer
	End Interface
	Public Interface LeaderNote
	End Interface
	Public Interface LeaderNotes
	End Interface
	Public Interface LinearGeneralDimension
	End Interface
	Public Interface NameValueMap
	End Interface
	Public Interface Parameter
	End Interface
	Public Interface PartFeature
	End Interface
	Public Interface Point
	End Interface
	Public Interface RadiusGeneralDimension
	End Interface
	Public Interface Sheet
	End Interface
	Public Interface Sheets
	End Interface

	Public Enum AngleConstraintSolutionTypeEnum
		kDirectedSolution
	End Enum
	Public Enum DimensionTypeEnum
		kAlignedDimensionType
	End Enum
	Public Enum InferredTypeEnum
		kNoInference
	End Enum
	Public Enum MateConstraintSolutionTypeEnum
		kNoSolutionType
	End Enum
	''' <summary>The library names no member of the enums below; an Enum needs one.</summary>
	Public Enum FileFormatEnum
		Placeholder
	End Enum
	Public Enum MemberEditScopeEnum
		Placeholder
	End Enum
	Public Enum PointIntentEnum
		Placeholder
	End Enum

End Namespace
