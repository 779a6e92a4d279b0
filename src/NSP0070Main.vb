''' <summary>
''' Calls startup and then openFormMain on the shared gvcls_thisApp, and terminates the process with
''' End if either returns False.
''' </summary>
Module NSP0070Main
    Public gvcls_thisApp As New NSP0070Action

    <STAThread>
    Sub Main()
        With gvcls_thisApp
            If Not .startup Then GoTo L_END

            If Not .openFormMain Then GoTo L_END
        End With

        Exit Sub

' End stops the whole program at once, unlike Exit Sub, which only returns from Main.
L_END:
        End
    End Sub

End Module
