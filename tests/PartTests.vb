''' <summary>
''' The rules that the game rests on, in the settings dialog and the car.
''' </summary>
Public Class PartTests

    ''' <summary>
    ''' The text file is left out by its extension; empty files do because LoadFolder only reads
    ''' names, sorts them and ticks those given by CheckedImgString beforehand.
    ''' </summary>
    <Fact>
    Sub SelectImgTicksWhatItIsToldListsOnlyPicturesAndWantsMinSelection()
        OnUiThread(Sub()
                       Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
                       IO.Directory.CreateDirectory(folder)
                       For Each n In {"cat.png", "dog.gif", "notes.txt", "sun.jpg", "tree.bmp"}
                           IO.File.WriteAllText(IO.Path.Combine(folder, n), "")
                       Next
                       Dim sel As New frmSelectImg With {.MinSelection = 3, .MultiSelect = True}
                       sel.CheckedImgString = "dog.gif|sun.jpg"
                       sel.LoadFolder(folder)
                       Assert.Equal({"cat.png", "dog.gif", "sun.jpg", "tree.bmp"}, sel.CheckedListBox1.Items.Cast(Of String)())
                       Assert.Equal({IO.Path.Combine(folder, "dog.gif"), IO.Path.Combine(folder, "sun.jpg")}, sel.SelectedImages)
                       Dim stillOpen As Boolean
                       ' The first OK, with two ticked of the three MinSelection asks, brings a
                       ' message that CloseMessage closes while the dialog stays open; ticking
                       ' cat.png then makes three, so OK succeeds and Cancelled is false.
                       Answering(Sub() sel.ShowDialog(),
                                 Answer(Of frmSelectImg)(Sub(f) f.cmdOK.PerformClick()),
                                 AddressOf CloseMessage,
                                 Answer(Of frmSelectImg)(Sub(f)
                                                             stillOpen = f.Visible
                                                             f.CheckedListBox1.SetItemChecked(0, True)
                                                             f.cmdOK.PerformClick()
                                                         End Sub))
                       Assert.True(stillOpen)
                       Assert.False(sel.Cancelled)
                       ' The joined names follow the list's order, not the order they were ticked.
                       Assert.Equal("cat.png|dog.gif|sun.jpg", sel.CheckedImgString)
                   End Sub)
    End Sub

    <Fact>
    Sub TheCarNeverGoesBackPastTheStartAndStillStops()
        OnUiThread(Sub()
                       Dim car As New ctlCar With {.Width = 300}
                       Dim frm As New Form
                       frm.Controls.Add(car)
                       frm.Show()
                       Dim stopped As Boolean
                       AddHandler car.CarStopped, Sub() stopped = True
                       ' At score 0 MoveBackwards keeps the score, yet the Timer still runs to the
                       ' same spot and raises CarStopped.
                       car.MoveBackwards()
                       Assert.True(WaitFor(Function() stopped))
                       Assert.Equal(0, car.PictureBoxCar.Left)
                       stopped = False
                       car.MoveForward()
                       Assert.True(WaitFor(Function() stopped))
                       ' One right answer of the default 10 puts the car a tenth of the free width
                       ' along: with a 100-pixel car that is (300 - 100) / 10 = 20.
                       Assert.Equal((300 - car.PictureBoxCar.Width) \ 10, car.PictureBoxCar.Left)
                       frm.Dispose()
                   End Sub)
    End Sub

End Class
