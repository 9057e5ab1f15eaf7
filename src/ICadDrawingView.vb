Imports Inventor
Imports Autodesk.iLogic.Types

''' <summary>Provides access to drawing view properties and modification commands.</summary>
Public Interface ICadDrawingView

    ''' <summary>Sets the center position of the native Inventor view.</summary>
    ''' <param name="centerX">Center X.</param>
    ''' <param name="centerY">Center Y.</param>
    Sub SetCenter(centerX As Double, centerY As Double)

    ''' <summary>Moves the nearest left-most point of the native Inventor view to the sheet corner. 
    ''' This allows the view to be located relative to the corner, without regard to view scale.</summary>
    ''' <param name="distanceX">The horizontal distance between the left-most point of the view and the left or right side of the sheet.</param>
    ''' <param name="distanceY">The vertical distance between the left-most point of the view and the top or bottom of the sheet.</param>
    ''' <param name="corner">The corner of the sheet to which the view is referenced. Default value of Automatic causes the deduction
    ''' of the nearest corner.</param>
    Sub SetSpacingToCorner(distanceX As Double, distanceY As Double, Optional corner As SheetCorner = SheetCorner.Automatic)

    ''' <summary>Moves the center of the native Inventor view to just below the other view. 
    ''' This allows the view to be located relative to a view, without regard to center.</summary>
    ''' <param name="otherView">The other ICadDrawingView, used as a reference.</param>
    ''' <remarks>This member is settable. Set the member to the distance between the centers of the two specified views.
    ''' The views should be vertically aligned. If they are not, the "center of the native Inventor view" is moved horizontally
    ''' until the views align. If you get and then set the spacing value, the view will be aligned but the second view's center
    ''' point will not be the same.</remarks>
    Default Property SpacingBetween(otherView As ICadDrawingView) As Double

    ''' <summary>Moves the center of the native Inventor view to just below the other view. 
    ''' This allows the view to be located relative to a view, without regard to center.</summary>
    ''' <param name="otherViewName">The name of the other view, used as a reference.</param>
    ''' <remarks>This member is settable. Set the member to the distance between the centers of the two specified views.
    ''' The views should be vertically aligned. If they are not, the "center of the native Inventor view" is moved horizontally
    ''' until the views align. If you get and then set the spacing value, the view will be aligned but the second view's center
    ''' point will not be the same.</remarks>
    Default Property SpacingBetween(otherViewName As String) As Double

    ''' <summary>Gets or sets the native Inventor view's center point.</summary>
    ''' <value>A Point2d, in document units.</value>
    Property Center As DocumentUnitsPoint2d

    ''' <summary>Gets the view name.</summary>
    ReadOnly Property Name() As String

    ''' <summary>Gets the height of the native Inventor view.</summary>
    ReadOnly Property Height() As Double

    ''' <summary>Gets the width of the native Inventor view.</summary>
    ReadOnly Property Width() As Double

    ''' <summary>Gets or sets the native Inventor view's scale.</summary>
    Property Scale() As Double

    ''' <summary>Gets or sets the native Inventor view's scale as a string.</summary>
    Property ScaleString() As String

    ''' <summary>Gets the document of the native Inventor view's model.</summary>
    ReadOnly Property ModelDocument As Document

    ''' <summary>Gets the document of the native Inventor view's factory model.</summary>
    ReadOnly Property ModelFactoryDocument As Document

    ''' <summary>
    ''' Gets the balloon commands for this view: reattaching, and including or excluding
    ''' components from attachment. Those commands take component names as plain strings. The
    ''' assembly interfaces take Object for component names, so a name that works there may not
    ''' be accepted here.
    ''' </summary>
    ReadOnly Property Balloons As ICadViewBalloons

    ''' <summary>Gets the native Inventor view.</summary>
    ReadOnly Property View As DrawingView
End Interface
