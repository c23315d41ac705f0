' Stand-in for the data set the data host publishes: the tables of Host.DataFolder\data as they are,
' and blank pictures for every picture path the program opens, made here rather than kept as files.
' The download is a zip of both with data/ and pictures/ at its root (the program unzips it into
' files\); tests write the same files into a folder.
Public Module DataSet

    ''' <summary>Writes data\ and pictures\ of the data set into targetFolder (the program's files\ folder).</summary>
    Public Sub WriteTo(targetFolder As String)
        For Each f In Files()
            Dim target = Path.Combine(targetFolder, f.Key)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.WriteAllBytes(target, f.Value)
        Next
    End Sub

    ''' <summary>The download: a zip holding data/ and pictures/ at its root.</summary>
    Public Function Zip() As Byte()
        Using ms As New MemoryStream()
            Using archive As New IO.Compression.ZipArchive(ms, IO.Compression.ZipArchiveMode.Create, True)
                For Each f In Files()
                    Using s = archive.CreateEntry(f.Key).Open()
                        s.Write(f.Value, 0, f.Value.Length)
                    End Using
                Next
            End Using
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>Every file of the download as (path with "/" below the root, content).</summary>
    Private Iterator Function Files() As IEnumerable(Of KeyValuePair(Of String, Byte()))
        Dim dataRoot = Path.Combine(Host.DataFolder, "data")
        For Each file In Directory.GetFiles(dataRoot, "*", SearchOption.AllDirectories)
            Yield New KeyValuePair(Of String, Byte())("data/" & file.Substring(dataRoot.Length + 1).Replace("\", "/"), IO.File.ReadAllBytes(file))
        Next
        For Each picture In Pictures()
            Yield New KeyValuePair(Of String, Byte())("pictures/" & picture.Key, BlankPng(picture.Value))
        Next
    End Function

    ''' <summary>
    ''' The pictures the program opens, each the size of the picture box that shows it (an auto-sized
    ''' box takes the picture's size): a logo (and a small one for the box score) for every team of
    ''' des_teams, the icons and hover images of pictures\general, the weather icons and wind arrows,
    ''' and a photo for every starter of the rotations.
    ''' </summary>
    Private Function Pictures() As Dictionary(Of String, Drawing.Size)
        Dim list As New Dictionary(Of String, Drawing.Size)
        Dim teams = Host.ReadTable("des_teams.txt")
        For r = 1 To teams.Count - 1
            list("logos/" & teams(r)(0) & ".png") = New Drawing.Size(32, 32)
            list("logos/small/" & teams(r)(0) & ".png") = New Drawing.Size(16, 16)
        Next
        list("general/calendar_white.png") = New Drawing.Size(28, 25)
        list("general/calendar_gray.png") = New Drawing.Size(28, 25)
        For Each name In {"play_green", "play_gray", "pause_lightgray", "pause_gray"}
            list("general/" & name & ".png") = New Drawing.Size(25, 25)
        Next
        For Each name In {"info", "warning", "question", "ok_green", "critical"}
            list("general/" & name & ".png") = New Drawing.Size(48, 48)
        Next
        For Each name In {"rain", "thunder", "cloud", "sun", "sun_cloud", "arrow0", "arrow1", "arrow2", "arrow3", "arrow4", "arrow5", "arrow6", "arrow7", "arrow8"}
            list("weather/" & name & ".png") = New Drawing.Size(32, 32)
        Next
        For Each rotation In Directory.GetFiles(Path.Combine(Host.DataFolder, "data", "starters"))
            For Each row In Host.ReadTable("starters/" & Path.GetFileName(rotation))
                list("players/small/" & row(0) & ".png") = New Drawing.Size(60, 71)
            Next
        Next
        Return list
    End Function

    Private Function BlankPng(size As Drawing.Size) As Byte()
        Using picture As New Drawing.Bitmap(size.Width, size.Height), ms As New MemoryStream()
            picture.Save(ms, Drawing.Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

End Module
