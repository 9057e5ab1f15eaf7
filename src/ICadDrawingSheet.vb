Imports System.ComponentModel
Imports Inventor
Imports Autodesk.iLogic.Types

''' <summary>Represents a drawing sheet. Use the members of this object to change sheet properties, and
''' perform commands to add and modify views.</summary>
Public Interface ICadDrawingSheet
    ''' <summary>Changes the sheet size to the given standard size.</summary>
    ''' <param name="size">Specifies the standard size (ANSI A, ISO A4, etc.)</param>
    ''' <param name="moveBorderItems">Whether or not to move the border, text, and title block.</param>
    Sub ChangeSize(size As String, Optional moveBorderItems As Boolean = True)

    ''' <summary>Changes the size to the given custom size.</summary>
    ''' <param name="customHeight">The custom height.</param>
    ''' <param name="customWidth">The custom width.</param>
    ''' <param name="moveBorderItems">Whether or not to move the border, text, and title block.</param>
    Sub ChangeSize(customHeight As Double, customWidth As Double, Optional moveBorderItems As Boolean = True)

    ''' <summary>The sheet name.</summary>
    ReadOnly Property Name() As String

    ''' <summary>The current size name.</summary>
    ReadOnly Property Size As String

    ''' <summary>The sheet height.</summary>
    ReadOnly Property Height() As Double

    ''' <summary>The sheet width.</summary>
    ReadOnly Property Width() As Double

    ''' <summary>Accesses the native Inventor sheet.</summary>
    ReadOnly Property Sheet() As Inventor.Sheet

    '''<summary>Accesses the name of the effective title block. The member can also be used to change the title block of the sheet.</summary>
    Property TitleBlock As String

    ''' <summary>Accesses the name of the effective border. The member can also be used to change the border of the sheet.</summary>
    Property Border As String


    ''' <summary>Substitutes the specified custom title block with another, if supported by the native Inventor sheet. 
    ''' This rule is similar to the functionality provided by the drawing Appearance Tab.</summary>
    ''' <param name="titleBlockName">The name of the title block.</param>
    ''' <param name="promptedEntries">Optional list of values for the text entities of the title block that should be applied.</param>
    Sub SetTitleBlock(titleBlockName As String, ParamArray promptedEntries As String())

    ''' <summary>Substitutes the specified custom border with another, if supported by the native Inventor sheet. 
    ''' This rule is similar to the functionality provided by the drawing Appearance Tab.</summary>
    ''' <param name="borderName">The name of the border.</param>
    ''' <param name="promptedEntries">Optional list of values for the text entities of the border that should be applied.</param>
    Sub SetBorder(borderName As String, ParamArray promptedEntries As String())

    ''' <summary>Gets the member by name.</summary>
    ''' <param name="viewName">The name of the member.</param>
    Default ReadOnly Property View(viewName As String) As ICadDrawingView

End Interface
