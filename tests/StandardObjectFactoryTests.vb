''' <summary>
''' Tests that StandardObjectFactory.Create passes its document to the creator held in the shared
''' _CreatorFunction field and returns that creator's provider, and that it throws when no creator
''' is set.
''' </summary>
Public Class StandardObjectFactoryTests

	Class HostDocument
		Implements Inventor.Document
	End Class

	''' <summary>
	''' DispatchProxy builds the provider from this non-sealed class; Invoke answers every call with
	''' Nothing.
	''' </summary>
	Public Class ProviderProxy
		Inherits DispatchProxy

		Protected Overrides Function Invoke(targetMethod As MethodInfo, args As Object()) As Object
			Return Nothing
		End Function
	End Class

	<Fact>
	Sub CreateHandsTheDocumentToTheRegisteredCreator()
		Dim document As New HostDocument()
		Dim provider = DispatchProxy.Create(Of IStandardObjectProvider, ProviderProxy)()
		Dim given As Inventor.Document = Nothing
		' _CreatorFunction is shared, so the Finally block resets it for other tests.
		StandardObjectFactory._CreatorFunction = Function(doc)
													 given = doc
													 Return provider
												 End Function
		Try
			Assert.Same(provider, StandardObjectFactory.Create(document))
			Assert.Same(document, given)
		Finally
			StandardObjectFactory._CreatorFunction = Nothing
		End Try
	End Sub

	<Fact>
	Sub CreateWithNoCreatorThrows()
		StandardObjectFactory._CreatorFunction = Nothing
		Assert.Throws(Of NullReferenceException)(Function() StandardObjectFactory.Create(New HostDocument()))
	End Sub

End Class
