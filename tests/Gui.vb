''' <summary>
''' Drives the program's forms as a user would: the main form shown, and the modal boxes it opens
''' answered by a Windows Forms timer on the same thread.
''' </summary>
Friend Module Gui
    Function Shown() As SPSimPC_Bsp.SPSimPC_Bsp
        Dim form As New SPSimPC_Bsp.SPSimPC_Bsp()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Runs click; answer gets each modal form that it opens and must close it. Returns their count.</summary>
    Function Modal(click As Action, answer As Action(Of Form)) As Integer
        Dim count As Integer = 0
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each open As Form In Application.OpenForms
                        If open.Modal AndAlso open.Visible Then
                            count += 1
                            answer(open)
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            click()
        End Using
        Return count
    End Function

    ''' <summary>Runs click and closes the error boxes that it brings up; returns their count.</summary>
    Function ErrorBoxes(click As Action) As Integer
        Return Modal(click, Sub(box) box.Close())
    End Function
End Module
