' Stand-in for the CAD host program's rule-types library, which is not to be had here: the
' classes that the library names, with no members and no behaviour.

Namespace Autodesk.iLogic.Types

	Public Class AngularDimensionTextPositionSpec
	End Class
	Public Class AssetWrapper
	End Class
	Public Class BalloonPartsListOptions
	End Class
	Public Class ComponentArgument
	End Class
	Public Class ComponentOrPattern
	End Class
	Public Class CurveChoiceSpec
	End Class
	Public Class DiameterDimensionTextPositionSpec
	End Class
	Public Class DocumentUnitsMatrix
	End Class
	Public Class DocumentUnitsPoint
	End Class
	Public Class DocumentUnitsPoint2d
	End Class
	Public Class DocumentUnitsVector
	End Class
	Public Class DocumentUnitsVector2d
	End Class
	Public Class FaceIndexArgument
	End Class
	Public Class LinearDimensionTextPositionSpec
	End Class
	Public Class LinearDimensionTextReference
	End Class
	Public Class ManagedComponentOccurrence
	End Class
	Public Class ManagedPattern
	End Class
	Public Class PatternFeatureIndexArgument
	End Class
	Public Class PointOrMatrix
	End Class
	Public Class RadiusDimensionTextPositionSpec
	End Class
	Public Class StringOrAsset
	End Class

End Namespace
