' Stand-in for the vendor's print program PmsPrtwnNet4v2.exe, a host program that cannot be had
' here. It takes the same "|PMS|"-separated argument string (record name, invoice number, operator,
' connection string, print file name, saving path, ...) and writes <saving path>/<print file
' name>.pdf: a one-page PDF that names the bill. It renders nothing of the bill's layout.
Imports System.IO
Imports System.Text

Module Program

    Function Main(args As String()) As Integer
        Dim parts As String() = String.Join(" ", args).Split(New String() {"|PMS|"}, StringSplitOptions.None)
        If parts.Length < 16 Then
            Console.Error.WriteLine("usage: PmsPrtwnNet4v2.exe ""<record>|PMS|<record>|PMS|<invoice>|PMS|...|PMS|<print file name>|PMS|<saving path>""")
            Return 2
        End If
        Dim lines As String() = {"Invoice " & parts(2), "Bill setting " & parts(0), "Operator " & parts(9)}
        Dim folder As String = SavingFolder(parts(15).Replace("\"c, Path.DirectorySeparatorChar))
        Directory.CreateDirectory(folder)
        File.WriteAllBytes(Path.Combine(folder, parts(14) & ".pdf"), OnePagePdf(lines))
        Return 0
    End Function

    ''' <summary>
    ''' Mono's process start drops the backslashes of an unquoted argument, so a saving path such as
    ''' "...\net48\operation\BillOnCloud" arrives as ".../net48operationBillOnCloud". When the
    ''' given folder does not exist, the existing folders whose names spell it are followed instead.
    ''' </summary>
    Private Function SavingFolder(given As String) As String
        If Directory.Exists(given) Then Return given
        Dim folder As String = Path.GetDirectoryName(given)
        Dim rest As String = Path.GetFileName(given)
        Do While rest.Length > 0
            Dim nextFolder As String = Nothing
            For Each child As String In Directory.GetDirectories(folder)
                Dim name As String = Path.GetFileName(child)
                If rest.StartsWith(name, StringComparison.Ordinal) AndAlso (nextFolder Is Nothing OrElse name.Length > Path.GetFileName(nextFolder).Length) Then nextFolder = child
            Next
            If nextFolder Is Nothing Then Return given
            rest = rest.Substring(Path.GetFileName(nextFolder).Length)
            folder = nextFolder
        Loop
        Return folder
    End Function

    ''' <summary>
    ''' A minimal PDF 1.4 file: one A4 page with the lines in Helvetica.
    ''' </summary>
    Private Function OnePagePdf(lines As String()) As Byte()
        Dim text As New StringBuilder("BT /F1 14 Tf 50 780 Td 18 TL")
        For Each line As String In lines
            text.Append(" (").Append(line.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")).Append(") '")
        Next
        text.Append(" ET")
        Dim objects As String() = {
            "<< /Type /Catalog /Pages 2 0 R >>",
            "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>",
            "<< /Length " & text.Length.ToString() & " >>" & vbLf & "stream" & vbLf & text.ToString() & vbLf & "endstream",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>"}
        Dim pdf As New StringBuilder("%PDF-1.4" & vbLf)
        Dim offsets As New List(Of Integer)()
        For index As Integer = 0 To objects.Length - 1
            offsets.Add(pdf.Length)
            pdf.Append(index + 1).Append(" 0 obj" & vbLf).Append(objects(index)).Append(vbLf & "endobj" & vbLf)
        Next
        Dim xref As Integer = pdf.Length
        pdf.Append("xref" & vbLf & "0 ").Append(objects.Length + 1).Append(vbLf & "0000000000 65535 f " & vbLf)
        For Each offset As Integer In offsets
            pdf.Append(offset.ToString("0000000000")).Append(" 00000 n " & vbLf)
        Next
        pdf.Append("trailer" & vbLf & "<< /Size ").Append(objects.Length + 1).Append(" /Root 1 0 R >>" & vbLf & "startxref" & vbLf).Append(xref).Append(vbLf & "%%EOF" & vbLf)
        Return Encoding.ASCII.GetBytes(pdf.ToString())
    End Function

End Module
