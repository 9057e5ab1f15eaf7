Imports Inventor

''' <summary>A simple way to access basic visible BOM functions in Inventor.</summary>
Public Interface ICadBom

    ''' <summary>Exports the visible BOM of a given sheet in a given format (excel or pdf)</summary>
    ''' <param name="viewName">The name of the BOM view.</param>
    ''' <param name="fileName">The path and file name to export to.</param>
    ''' <param name="fileFormat">The format (extension) to save as (Excel, PDF).</param>
    ''' <param name="sheetName">The sheet name to export from (blank for the active sheet).</param>
    Sub Export(viewName As String, fileName As String, fileFormat As FileFormatEnum, Optional sheetName As String = "")

    ''' <summary>Overrides the quantity of a part number in a specified BOM view.</summary>
    ''' <param name="viewName">The name of the BOM view.</param>
    ''' <param name="partNumber">The part number to override.</param>
    ''' <param name="quantity">The new quantity.</param>
    Sub OverrideQuantity(viewName As String, partNumber As String, quantity As Integer)

    ''' <summary>Calculate the quantity of a part number in a specified BOM view.</summary>
    ''' <param name="viewName">The name of the BOM view.</param>
    ''' <param name="partNumber">The part number to calculate.</param>
    Function CalculateQuantity(viewName As String, partNumber As String) As String
End Interface
