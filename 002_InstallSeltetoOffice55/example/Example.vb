''' <summary>
''' Picks the word processor with a desktop shortcut and the photo viewer with its file
''' association, the way the installer's pages would, and prints what installinfo holds.
''' </summary>
Module Example
    Sub Main()
        installinfo.word = True
        installinfo.worddesktop = True
        installinfo.photoviewer = True
        installinfo.photoviewerassoc = True
        Console.WriteLine("word: " & installinfo.word & ", desktop shortcut: " & installinfo.worddesktop & ", file association: " & installinfo.wordassoc)
        Console.WriteLine("photo viewer: " & installinfo.photoviewer & ", desktop shortcut: " & installinfo.photoviewerdesktop & ", file association: " & installinfo.photoviewerassoc)
        Console.WriteLine("calendar: " & installinfo.calendar)
    End Sub
End Module
