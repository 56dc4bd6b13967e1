''' <summary>
''' Checks that ScrollControlBar.AvailableWidth follows its widest child each time ProgrammingMode
''' is switched.
''' </summary>
Public Class ScrollControlBarTests

    <Fact>
    Public Sub TheAvailableWidthIsTheWidestChildWithItsPaddingEachTimeTheModeChanges()
        Session.Run(Sub()
                        ' The children are 100, 80 and 60 wide, so the widest is 100.
                        Using bar As New ObtaVio.ScrollControlBar With {.Width = 300}
                            For Each width As Integer In {100, 80, 60}
                                bar.Controls.Add(New Panel With {.Width = width, .Height = 20})
                            Next
                            bar.ProgrammingMode = True
                            ' In programming mode the width is 116, which is 100 plus 16.
                            Assert.Equal(116, bar.AvailableWidth)
                            bar.ProgrammingMode = False
                            ' Outside it the width is 103, which is 100 plus 3.
                            Assert.Equal(103, bar.AvailableWidth)
                        End Using
                    End Sub)
    End Sub
End Class
