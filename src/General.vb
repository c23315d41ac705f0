''' <summary>
''' Shared helpers for a forms program: folder removal and existence checks, Excel serial date
''' formatting, searching and reshaping zero-based 2D object arrays indexed (row, column), filling
''' ListView controls, swapping PictureBox images, suspending FormMain's layout, and wall-clock
''' timing. sortByIndex calls findMatchArr to locate each row it copies. removeEmptyRows and
''' removeDuplicates copy kept rows into a full-size scratch array and then trim it to the kept
''' count. startTimer and endTimer share startTime and elapsedTime, so startTimer must run before
''' endTimer.
''' </summary>
Module General
    Public startTime As Date 'for timing procedures
    Public elapsedTime As TimeSpan 'for timing procedures

    Public Sub delFolder(selFolder As String)

        ' DeleteAllContents removes files and subfolders as well; the call throws if selFolder
        ' does not exist, so pExists can be checked first.
        My.Computer.FileSystem.DeleteDirectory(selFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)


    End Sub


    Public Function pExists(p As String) As Boolean
        pExists = (My.Computer.FileSystem.DirectoryExists(p))
    End Function
    ''' <summary>
    ''' d is an OLE Automation date (whole days plus a fraction of a day); e.g. 1.5 is 31 Dec 1899
    ''' 12:00, so frmt "yyyy-MM-dd" gives "1899-12-31". The four named formats use the culture's
    ''' date and time strings, and any other frmt is passed on as a .NET format string.
    ''' </summary>
    Public Function xlDateToDate(ByVal d As Double, ByVal frmt As String)
        xlDateToDate = ""
        Select Case frmt
            Case "shortDate"
                xlDateToDate = DateTime.FromOADate(d).ToShortDateString()
            Case "longDate"
                xlDateToDate = DateTime.FromOADate(d).ToLongDateString()
            Case "shortTime"
                xlDateToDate = DateTime.FromOADate(d).ToShortTimeString()
            Case "longTime"
                xlDateToDate = DateTime.FromOADate(d).ToLongTimeString()
            Case Else
                xlDateToDate = DateTime.FromOADate(d).ToString(frmt)
        End Select
    End Function

    ''' <summary>
    ''' With col True, matchColRow is a row index and the scan runs across columns, returning a
    ''' column index; with col False it is a column index and a row index is returned. matchType 0
    ''' gives the first match; any other value gives the last index of the run of equal values
    ''' starting there. For example, with values A,B,B,C and "B", it returns 2. No match returns 0,
    ''' the same as a match at index 0.
    ''' </summary>
    Public Function findMatchArr(inArr As Object, matchElement As String, matchColRow As Integer, matchType As Integer, Optional col As Boolean = False) As Integer
        'col=true if search column; false if searching row
        Dim i As Integer, r As Integer, tempArr

        findMatchArr = 0
        If col Then 'search column=true (column number)
            ' A 1D array is copied into a one-row array so the same 2D indexing works; matchColRow
            ' must then be 0.
            If inArr.rank = 1 Then 'oops 1D array passed in
                ReDim tempArr(0, UBound(inArr))
                For i = 0 To UBound(inArr)
                    tempArr(0, i) = inArr(i)
                Next
            Else
                tempArr = inArr
            End If
            For i = 0 To UBound(tempArr, 2)
                If matchElement = tempArr(matchColRow, i) Then
                    If matchType = 0 Then 'first match (assuming sorted)
                        findMatchArr = i
                        Exit For
                    Else
                        'get last match
                        r = i
                        findMatchArr = r
                        Do Until matchElement <> tempArr(matchColRow, r)
                            findMatchArr = r
                            ' Stops at the last column so r never indexes past the bound.
                            If r = UBound(tempArr, 2) Then Exit Do
                            r += 1
                        Loop
                        Exit For
                    End If
                End If
            Next i

        Else    'search column=false (row number)
            ' A 1D array becomes a one-column array here, so matchColRow must be 0.
            If inArr.rank = 1 Then 'oops 1D array passed in
                ReDim tempArr(UBound(inArr), 0)
                For i = 0 To UBound(inArr)
                    tempArr(i, 0) = inArr(i)
                Next
            Else
                tempArr = inArr
            End If

            For i = 0 To UBound(tempArr)
                If matchElement = tempArr(i, matchColRow) Then
                    If matchType = 0 Then 'first match (assuming sorted)
                        findMatchArr = i
                        Exit For
                    Else
                        'get last match
                        r = i
                        findMatchArr = r
                        Do Until matchElement <> tempArr(r, matchColRow)
                            findMatchArr = r
                            If r = UBound(tempArr) Then Exit Do
                            r += 1
                        Loop
                        Exit For
                    End If
                End If
            Next i
        End If

    End Function

    ''' <summary>
    ''' srtArr lists key values of column inCol in the wanted order, and each output row i is the
    ''' first input row whose key equals srtArr(i). A repeated key copies that same first row again.
    ''' srtArr needs at least as many elements as inArr has rows.
    ''' </summary>
    Public Function sortByIndex(inArr As Object, inCol As Integer, srtArr As Object, asc As Boolean)
        Dim outArr(UBound(inArr), UBound(inArr, 2)) As Object, i As Integer, c As Integer, m As Integer

        For i = 0 To UBound(inArr)
            ' This is a row search on column inCol; a key that is not found maps to row 0.
            m = findMatchArr(inArr, srtArr(i), inCol, 0)
            For c = 0 To UBound(inArr, 2)
                outArr(i, c) = inArr(m, c)
            Next c
        Next i

        sortByIndex = outArr


    End Function
    ''' <summary>
    ''' This keeps, in order, the rows whose col cell is not blank; r counts the kept rows and sizes
    ''' the trimmed result.
    ''' </summary>
    Public Function removeEmptyRows(inArr As Object, col As Integer)
        Dim outArr, tempArr(UBound(inArr), UBound(inArr, 2))
        Dim i As Integer, c As Integer, r As Integer

        For i = 0 To UBound(inArr)
            If inArr(i, col) <> "" Then
                For c = 0 To UBound(inArr, 2)
                    tempArr(r, c) = inArr(i, c)
                Next c
                r += 1
            End If
        Next i


        ReDim outArr(r - 1, UBound(inArr, 2))
        For i = 0 To UBound(outArr)
            For c = 0 To UBound(outArr, 2)
                outArr(i, c) = tempArr(i, c)
            Next c
        Next i

        removeEmptyRows = outArr

    End Function
    ''' <summary>
    ''' A row is kept when it is the last row or its col value differs from the next row's, so only
    ''' adjacent repeats collapse, keeping the last of each run. For example, keys A,A,B,A keep rows
    ''' 1,2,3.
    ''' </summary>
    Public Function removeDuplicates(inArr As Object, col As Integer)
        Dim outArr, tempArr(UBound(inArr), UBound(inArr, 2))
        Dim i As Integer, c As Integer, r As Integer

        For i = 0 To UBound(inArr)
            ' OrElse stops inArr(i + 1) from being read on the last row.
            If (i = UBound(inArr) OrElse inArr(i, col) <> inArr(i + 1, col)) And inArr(i, col) <> "" Then
                For c = 0 To UBound(inArr, 2)
                    tempArr(r, c) = inArr(i, c)
                Next c
                r += 1
            End If
        Next i


        ReDim outArr(r - 1, UBound(inArr, 2))
        For i = 0 To UBound(outArr)
            For c = 0 To UBound(outArr, 2)
                outArr(i, c) = tempArr(i, c)
            Next c
        Next i

        removeDuplicates = outArr

    End Function

    ''' <summary>
    ''' This returns column col as a 1D array with one element per row.
    ''' </summary>
    Public Function createOneDimArr(inArr As Object, col As Integer)
        Dim outArr(UBound(inArr)) As Object, i As Integer

        For i = 0 To UBound(inArr)
            outArr(i) = inArr(i, col)
        Next i

        createOneDimArr = outArr
    End Function

    ''' <summary>
    ''' Clear removes both the old columns and the old items. Header widths are the measured text
    ''' plus 6 pixels, or inColW(i) when custW is True. Each inArr row becomes one item: its first
    ''' value is the item text and the rest are subitems. inArrCols, when used, lists the source
    ''' columns in display order; e.g. {2,0} shows column 2, then column 0.
    ''' </summary>
    Public Sub lvAddElements(ByVal lvName As Object, inCols As Object, inArr As Object, Optional ByVal custInArrCols As Boolean = False, Optional ByVal inArrCols As Object = 0, Optional ByVal custW As Boolean = False, Optional inColW As Object = 0)
        Dim i As Integer, z As Integer, itm As ListViewItem, j As Integer
        Dim tempSize As System.Drawing.Size

        lvName.clear()

        For i = 0 To UBound(inCols)
            If custW = False Then
                'Set the column header style.
                tempSize = TextRenderer.MeasureText(inCols(i), lvName.Font)
                lvName.Columns.Add(inCols(i), tempSize.Width + 6)
            Else
                lvName.Columns.Add(inCols(i), CInt(inColW(i)))
            End If

        Next i

        'add items
        If custInArrCols = True Then 'custom array column numbers
            z = UBound(inArrCols)
        Else
            z = UBound(inArr, 2)
        End If
        For i = 0 To UBound(inArr)
            'Create item and subs.
            If custInArrCols Then
                itm = lvName.Items.Add(inArr(i, inArrCols(0)))
            Else
                itm = lvName.Items.Add(inArr(i, 0))
            End If
            For j = 1 To z
                If custInArrCols = True Then
                    itm.SubItems.Add(inArr(i, inArrCols(j)))
                Else
                    itm.SubItems.Add(inArr(i, j))
                End If
            Next
        Next i


    End Sub


    ''' <summary>
    ''' This sets up the columns as lvAddElements does, then adds one item whose text and subitems
    ''' are the header names themselves.
    ''' </summary>
    Public Sub lvHeader(ByVal lvName As Object, inCols As Object, Optional ByVal custW As Boolean = False, Optional inColW As Object = 0)
        Dim i As Integer, itm As ListViewItem
        Dim tempSize As System.Drawing.Size

        lvName.clear()

        For i = 0 To UBound(inCols)
            If custW = False Then
                'Set the column header style.
                tempSize = TextRenderer.MeasureText(inCols(i), lvName.Font)
                lvName.Columns.Add(inCols(i), tempSize.Width + 6)
            Else
                lvName.Columns.Add(inCols(i), inColW(i))
            End If
        Next i

        itm = lvName.Items.Add(inCols(0))
        For i = 1 To UBound(inCols)
            itm.SubItems.Add(inCols(i))
        Next i


    End Sub

    ''' <summary>
    ''' Shows the picture file f in box and then disposes the picture it showed before, so the
    ''' earlier image and its file lock are let go.
    ''' </summary>
    Public Sub showPicture(box As PictureBox, f As String)
        Dim oldImage As System.Drawing.Image = box.Image
        box.Image = Image.FromFile(f)
        ' Disposing only after the new image is assigned means the box never holds a disposed
        ' image.
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    ''' <summary>
    ''' Layout is suspended only while startMacroOn is False; endMacro checks the same flag, so the
    ''' two calls pair up.
    ''' </summary>
    Public Sub startMacro()
        If startMacroOn = False Then
            FormMain.SuspendLayout()
        End If
    End Sub

    Public Sub endMacro()
        If startMacroOn = False Then
            ' False resumes layout without forcing an immediate layout pass.
            FormMain.ResumeLayout(False)
        End If
    End Sub

    Public Sub startTimer()
        startTime = Now()
    End Sub

    ''' <summary>
    ''' This reports the seconds since the last startTimer call to the debug output.
    ''' </summary>
    Public Sub endTimer()
        elapsedTime = Now - startTime
        Debug.Print(elapsedTime.TotalSeconds.ToString)
    End Sub


End Module
