' Stand-in for the maker's own file-deletion program (GameData\SimuTakDelAllFile.exe), which
' cannot be had. The creator's "delete all files" button starts it and closes the program. It
' deletes what the creator and the player wrote: the scenario scripts, the save slots and the
' read records, and leaves the settings and masters so that the program still starts.
Module SimuTakDelAllFile
    Sub Main()
        ' The program starts it by a path written with "\", which mono keeps in the location.
        Dim GameData As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\", IO.Path.DirectorySeparatorChar))
        ' The program writes the read records as it closes: let it finish first.
        Threading.Thread.Sleep(2000)
        For Each Folder In {"DramaScript", "SelectScript", "CampeScript", "Saved"}
            If IO.Directory.Exists(IO.Path.Combine(GameData, Folder)) Then
                For Each File In IO.Directory.GetFiles(IO.Path.Combine(GameData, Folder), "*", IO.SearchOption.AllDirectories)
                    IO.File.Delete(File)
                Next
            End If
        Next
        IO.File.WriteAllText(IO.Path.Combine(GameData, "Master", "ReadedScriptFileList.txt"), "")
        Console.WriteLine("SimuTakDelAllFile: deleted the scenario scripts, save data and read records.")
    End Sub
End Module
