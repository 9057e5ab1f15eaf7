''' <summary>
''' Settings of one parameter, reached through IParamDynamic.Data. Every member has both a
''' getter and a setter.
''' </summary>
Public Interface IParameterData
#Disable Warning BC42316 ' XML-Kommentar kann nicht analysiert werden: Erwarteter Text angetroffen

	''' <summary>
	''' Expression for Parameter
	''' </summary>
	Property Expression As String

	''' <summary>
	''' Get/set IsKey 
	''' </summary>
	Property IsKey() As Boolean

	''' <summary>
	''' Get/set ExposedAsProperty 
	''' </summary>
	Property ExposedAsProperty() As Boolean

	''' <summary>
	''' Get/set Comment 
	''' </summary>
	Property Comment() As String
#Enable Warning BC42316 ' XML-Kommentar kann nicht analysiert werden: Erwarteter Text angetroffen
End Interface
