''' <summary>
''' Reads comma-separated text files into a two-dimensional array and writes such arrays back, with
''' thin wrappers for unzipping, downloading and checking that a file exists. importTextFile hands
''' its result back only through the shared dataArray field, so a caller must read dataArray before
''' the next import replaces it. importTextFile and writeArrayToFile both use file number 1, so they
''' cannot both hold a file open at once. Files keep '.' as the decimal point, and the two routines
''' swap it with the culture separator ds in opposite directions.
''' </summary>
Module ModuleFile

    Public dataArray

    Sub importTextFile(ByVal f As String, Optional ByVal cutFirstRow As Boolean = False)

        Dim linesCount As Integer, lineText As String, out

        Dim i As Integer = 0
        Dim j As Integer = 0

        Dim cellValue

        'declare array
        Dim tempArray

        ' A missing file yields a 1x1 array holding "#N/A" instead of raising an exception.
        If fExists(f) = False Then
            ReDim tempArray(0, 0)
            tempArray(0, 0) = "#N/A"
            dataArray = tempArray
            Exit Sub
        Else
            ' Length minus one is the last row index: a 10-line file gives rows 0 to 9, each
            ' buffered with room for 1001 columns.
            linesCount = IO.File.ReadAllLines(f).Length - 1
        End If

        'load it into an array and analyze each cell
        ReDim tempArray(linesCount, 1000)

        FileOpen(1, f, OpenMode.Input)

        Do Until EOF(1)

            ' A skipped header still advances i, so row 0 of the result stays empty.
            If cutFirstRow AndAlso i = 0 Then

                lineText = LineInput(1)

                cutFirstRow = False

            Else

                lineText = LineInput(1)
                out = Split(lineText, ",")

                j = 0

                For Each cellValue In out

                    ' A cell becomes a Double only if it ends in a digit, contains '.', and starts
                    ' with a digit or '-'. For example, with ds ',' the text '-1.25' becomes
                    ' '-1,25' and then -1.25, while '.5' stays text.
                    If IsNumeric(Right(cellValue, 1)) AndAlso InStr(cellValue, ".") > 0 Then

                        If IsNumeric(Left(cellValue, 1)) Or Left(cellValue, 1) = "-" Then
                            'a floating point to convert if it has a "." in it instead of the configured official decimal separator
                            tempArray(i, j) = CDbl(Replace(cellValue, ".", ds))
                        Else
                            tempArray(i, j) = cellValue
                        End If

                    Else
                        tempArray(i, j) = cellValue
                    End If

                    j += 1

                Next

            End If

            i += 1

        Loop

        ReDim dataArray(linesCount, j - 1)

        For i = 0 To linesCount

            For j = 0 To j - 1
                dataArray(i, j) = tempArray(i, j)
            Next

        Next

        FileClose(1)

    End Sub

    Function writeArrayToFile(ByVal f As String, ByVal arr As Object, ByVal append As Boolean)

        On Error GoTo writeError

        If append = False Then
            FileOpen(1, f, OpenMode.Output)
        Else
            FileOpen(1, f, OpenMode.Append)
        End If

        Dim i As Integer, j As Integer
        Dim line As String

        For i = 0 To UBound(arr, 1)

            For j = 0 To UBound(arr, 2)

                If j <> 0 Then
                    ' Each value is turned into text with ds changed back to '.', the form
                    ' importTextFile converts again.
                    line = line & "," & Replace(arr(i, j), ds, ".")
                Else
                    line = Replace(arr(i, j), ds, ".")
                End If

            Next

            If i <> UBound(arr, 1) Then
                Print(1, line & vbCrLf)
            Else
                Print(1, line)
            End If

        Next

        FileClose(1)

        On Error GoTo 0

        Exit Function

' Closes file number 1 before rethrowing, so a failed write does not keep it open.
writeError:
        Dim writeEx As Exception = Err.GetException()
        FileClose(1)
        Throw writeEx

    End Function

    Sub unzip(ByVal f As String, ByVal outputFolder As String)
        System.IO.Compression.ZipFile.ExtractToDirectory(f, outputFolder)
    End Sub

    Sub dlFile(ByVal f As String, ByVal p As String)
        ' Downloads with no UI and a 100000 ms timeout, overwriting any file already at p.
        My.Computer.Network.DownloadFile(f, p, "", "", False, 100000, True)
    End Sub

    Function fExists(ByVal f As String) As Boolean
        fExists = My.Computer.FileSystem.FileExists(f)
    End Function

End Module
