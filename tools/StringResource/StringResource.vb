' Build tool of View.aspx's page class (ASP/View): writes a text file as the page's string
' resource, the Win32 resource with id 101 that ReadStringResource finds, padded with spaces to the
' size the page reads.
'
'   dotnet StringResource.dll <text file> <size> <.res file>
Imports System.IO

Module StringResource

    Function Main(args As String()) As Integer
        Dim text As Byte() = File.ReadAllBytes(args(0))
        Dim size As Integer = Integer.Parse(args(1))
        If text.Length > size OrElse text.Any(Function(b) b > 127) Then
            Console.Error.WriteLine("{0}: error: must be ASCII text of at most {1} bytes.", args(0), size)
            Return 1
        End If
        Dim data As Byte() = text.Concat(Enumerable.Repeat(CByte(AscW(" "c)), size - text.Length)).ToArray()
        Using res As New BinaryWriter(File.Create(args(2)))
            ' A .res file starts with an empty entry; then one of type RT_RCDATA (10), id 101.
            WriteEntry(res, 0, 0, New Byte() {})
            WriteEntry(res, 10, 101, data)
        End Using
        Return 0
    End Function

    Private Sub WriteEntry(res As BinaryWriter, type As UShort, id As UShort, data As Byte())
        res.Write(data.Length)
        res.Write(32) ' header size
        res.Write(UShort.MaxValue) : res.Write(type)
        res.Write(UShort.MaxValue) : res.Write(id)
        res.Write(0) ' data version
        res.Write(CUShort(0)) ' memory flags
        res.Write(CUShort(0)) ' language
        res.Write(0) ' version
        res.Write(0) ' characteristics
        res.Write(data)
        res.Write(New Byte((4 - data.Length Mod 4) Mod 4 - 1) {})
    End Sub

End Module
