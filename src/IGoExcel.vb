Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel

''' <summary>Provide access to Microsoft Excel spreadsheets.</summary>
''' <remarks>Objects access MS Excel spreadsheets.
''' Interesting input methods include radio button for List of files and List of sheets.
''' For complete control, one can also use the native ADODB.Connection object.
''' </remarks>
Public Interface IGoExcel
    '''<summary>Gets the native MS Excel application</summary>
    '''<value>The MS Excel Application object</value>
    '''<remarks>
    '''This object has to be cast to the appropriate type before being used by the rule.
    '''See the extensive MS Office API SDK documentation online.
    '''</remarks>
    ReadOnly Property Application As Object

    '''<summary>Accesses the DisplayAlerts property value on the MS Excel Application object.</summary>
    '''<value>True to display alerts, False otherwise.</value>
    '''<remarks>DisplayAlerts is a Microsoft property. More information is available here:
    ''' http://msdn.microsoft.com/en-us/library/microsoft.office.interop.excel.xlapplication.displayalerts(v=office.11).aspx </remarks>
    Property DisplayAlerts As Boolean

    ''' <summary>Accesses a tolerance value</summary>
    ''' <value>A Double tolerance value.</value>
    ''' <remarks>Can be used to help find cell values that should be numbers, but are stored as strings.</remarks>
    Property Tolerance As Double

    ''' <summary>Open an excel file.</summary>
    ''' <param name="fileName">The file path a fully-qualified or relative to the project path.</param>
    ''' <param name="sheetName">Optional sheet name. If no name is specified, uses name of first sheet.</param>
    Sub Open(fileName As String, Optional sheetName As String = "Sheet1")

    ''' <summary>Select the current sheet.</summary>
    ''' <param name="fileName">The file path.</param>
    ''' <param name="sheetName">The sheet name.</param>
    ''' <remarks>Use this function before using CurrentRowValue(string address) method, so
    ''' that GoExcel knows which sheet to read the data from.</remarks>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Function SetCurrentSheet(fileName As String, sheetName As String) As Integer

    ''' <summary>Find a column index by name.</summary>
    ''' <param name="columnName">The name of the column.</param>
    ''' <returns>The column number, or -1 if column not found.</returns>
    Function FindColumn(columnName As String) As Integer

    ''' <summary>Finds a column index by name, searching after the specified column index.</summary>
    ''' <param name="columnName">The name of the column.</param>
    ''' <param name="startColumn">The index of the column after which to start searching.</param>
    ''' <returns>The column number, or -1 if column was not found.</returns>
    Function FindColumn(columnName As String, startColumn As Integer) As Integer

    ''' <summary>Search for a matching row given the current values of the parameters.</summary>
    ''' <param name="fileName">The file path. Can be full path, relative path if the file is
    ''' in the project path, or empty if linked.</param>
    ''' <param name="sheetName">The sheet name.</param>
    ''' <param name="sizeArgs">List of parameter name and parameter value pairs.</param>
    ''' <returns>The first matching row number, or -1 if no match was found.</returns>
    Function FindRow(fileName As String, sheetName As String, ParamArray sizeArgs As Object()) As Integer

    ''' <summary>Accesses the row number of the title row. Determines the starting row for searching.</summary>
    ''' <value>An integer for index.</value>
    Property TitleRow As Integer

    ''' <summary>Accesses the starting row for searching.</summary>
    ''' <value>An integer for index.</value>
    Property FindRowStart As Integer

    ''' <summary>Gets the current cell value of a column in the current row.</summary>
    ''' <param name="columnName">The column header from the title row.</param>
    ''' <returns>The value of the cell.</returns>
    ''' <remarks>Set the "currentRow" property before using CurrentCellValue.</remarks>
    Function CurrentRowValue(columnName As String) As Object

    ''' <summary>Gets or sets the value of the specified cell.</summary>
    ''' <param name="fileName">The file path. Can be full path, relative path if the file is
    ''' in the project path, or empty if linked.</param>
    ''' <param name="sheetName">The sheet name.</param>
    ''' <param name="cellAddress">The cell address.</param>
    ''' <returns>The value of the given cell.</returns>
    Default Property CellValue(fileName As String, sheetName As String, cellAddress As String) As Object

    ''' <summary>Gets or sets the value of the specified cell.</summary>
    ''' <param name="cellAddress">The cell address.</param>
    ''' <remarks>For complex design problems, use an IGoExcel object to look up rows and assign values to look up on sheets.</remarks>
    Default Property CellValue(cellAddress As String) As Object

    ''' <summary>Gets or sets the value of a cell.</summary>
    ''' <value>The value of the cell.</value>
    ''' <param name="cellAddress">The cell address.</param>
    Property CurrentCellValue(cellAddress As String) As Object

    ''' <summary>Gets or sets multiple cell values in a rectangular range of cells.</summary>
    ''' <value>An IList of IList of multiple cell values.</value>
    ''' <param name="fileName">The file path. Can be full path, relative path if the file is
    ''' in the project path, or empty if linked.</param>
    ''' <param name="sheetName">The sheet name.</param>
    ''' <param name="startCellAddress">The start cell address.</param>
    ''' <param name="endCellAddress">The end cell address.</param>
    ''' <returns>The multiple cell values.</returns>
    ''' <remarks>Assigned a value as a list of list of Objects. Optional C# syntax: new List&lt;List&lt;Object&gt;&gt;()</remarks>
    Property CellValues(fileName As String, sheetName As String, startCellAddress As String, endCellAddress As String) As IList

    ''' <summary>Gets or sets multiple cell values in a rectangular range of cells.</summary>
    ''' <value>An IList of IList of multiple cell values.</value>
    ''' <param name="startCellAddress">The start cell address.</param>
    ''' <param name="endCellAddress">The end cell address.</param>
    ''' <returns>The multiple cell values.</returns>
    ''' <remarks>Assigned a value as a list of list of Objects. Optional C# syntax: new List&lt;List&lt;Object&gt;&gt;()</remarks>
    Property CellValues(startCellAddress As String, endCellAddress As String) As IList

    ''' <summary>Accesses the value of a name range.</summary>
    ''' <value>The value to set for the name range.</value>
    ''' <param name="name">The name range.</param>
    Property NamedRangeValue(name As String) As Object

    ''' <summary>Saves the excel file that has been opened using the "Open" functions.</summary>
    Sub Save()

    ''' <summary>Closes the Excel object.</summary>
    Sub Close()

    ''' <summary>Clears the native GoExcel app cached values.</summary>
    ''' <remarks>Use this call to clear the table, so that the next time GoExcel accesses the table, it will freshly query the table.</remarks>
    Sub ClearCache()

    ''' <summary>Tells Microsoft Office to terminate.</summary>
    ''' <remarks>Performing this member is equivalent to selecting exit on the File menu of the Microsoft Office Excel program.</remarks>
    Sub QuitApplication()

    ''' <summary>Changes the source of a linked Excel file.</summary>
    ''' <param name="partialOldName">The entire filename, or the end of the filename matching the linked file reference path to change.</param>
    ''' <param name="newName">The full path to the Excel file to change to.</param>
    ''' <remarks>
    ''' Partial names should include the extension if possible. If multiple paths of the specified type exist, then an exception 
    ''' is thrown.
    ''' </remarks>
    Function ChangeSourceOfLinked(partialOldName As String, newName As String) As Boolean

End Interface
