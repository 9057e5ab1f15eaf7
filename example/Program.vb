''' <summary>
''' Compares the numbers given on the command line as rule code does: each neighbouring pair by
''' tolerant equality and ordering, with its sum, then all of them in tolerant order.
''' </summary>
Module Program

	Function Main(args As String()) As Integer
		If args.Length = 0 Then
			Console.Error.WriteLine("usage: dotnet run --project example -- NUMBER [NUMBER ...]")
			Return 1
		End If

		' The narrowing conversion from String throws FormatException for anything else.
		Dim values As New List(Of DoubleForEquals)
		For Each arg As String In args
			values.Add(CType(arg, DoubleForEquals))
		Next

		For i As Integer = 1 To values.Count - 1
			Dim a As DoubleForEquals = values(i - 1), b As DoubleForEquals = values(i)
			Console.WriteLine("{0} and {1}: equal {2}, CompareTo {3}, sum {4}",
				DoubleUtil.ToStringNET4(a), DoubleUtil.ToStringNET4(b), a = b, a.CompareTo(b), DoubleUtil.ToStringNET4(a + b))
		Next

		values.Sort()
		Console.WriteLine("sorted: " & String.Join(" ", values.Select(Function(v) DoubleUtil.ToStringNET4(v))))
		Return 0
	End Function

End Module
