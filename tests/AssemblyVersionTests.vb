''' <summary>
''' Reads both version attributes, set from VersionInfo.AssemblyVersion, off the assembly holding
''' DoubleForEquals and expects 31.0.18600.1 for each.
''' </summary>
Public Class AssemblyVersionTests

	<Fact>
	Sub TheLibraryCarriesTheVersionOfVersionInfo()
		Dim library = GetType(DoubleForEquals).Assembly
		Dim expected As New Version(31, 0, 18600, 1)
		Assert.Equal(expected, library.GetName().Version)
		Assert.Equal(expected, New Version(Diagnostics.FileVersionInfo.GetVersionInfo(library.Location).FileVersion))
	End Sub

End Class
