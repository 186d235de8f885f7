' The library's example: each argument item=value (or just item) goes into a testDataSet,
' then each item is printed with its values, and the DataSet's XML is written.
Module Program
    Sub Main(args As String())
        Dim data As New testDataSet()
        For Each arg As String In args
            Dim parts() As String = arg.Split("="c, 2)
            Try
                Dim item As testDataSet.itemsRow = data.items.FindByitm(parts(0))
                If item Is Nothing Then item = data.items.AdditemsRow(parts(0))
                If parts.Length > 1 Then data.vals.AddvalsRow(parts(1), item)
            Catch ex As Exception
                Console.Error.WriteLine(arg & ": " & ex.Message)
            End Try
        Next
        For Each item As testDataSet.itemsRow In data.items
            Console.WriteLine(item.itm)
            For Each value As testDataSet.valsRow In item.GetvalsRows()
                Console.WriteLine("  " & value.ky & " " & value.val)
            Next
        Next
        data.WriteXml(Console.Out)
        Console.WriteLine()
    End Sub
End Module
