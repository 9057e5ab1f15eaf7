' Declares a rule's entry points; SetHost and RuleParametersInit are hidden from editor
' completion.
Imports System.ComponentModel

Public Interface IRuleInterface

	<EditorBrowsable(EditorBrowsableState.Never)>
	Sub SetHost(host As IRulesHost)

	<EditorBrowsable(EditorBrowsableState.Never)>
	Sub RuleParametersInit()

	Sub Main()

	Sub RuleParametersOutput()

End Interface
