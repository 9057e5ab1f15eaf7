''' <summary>Provides support for different Content Center languages.</summary>
<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
Public Interface IAssetNameLanguageProvider
    ''' <summary>
    ''' The language name used to resolve Content Center asset names.
    ''' </summary>
    Property AssetNameLanguage As String
End Interface
