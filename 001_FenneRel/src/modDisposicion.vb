''' <summary>
''' The plain layout of the settings screens (frmSettings, frmNodeEditor): controls in a flowing list.
''' </summary>
Friend Module modDisposicion

    ''' <summary>
    ''' One flowing list of controls on a page; each shows its name until its code gives it a text.
    ''' </summary>
    Friend Sub colocar(destino As Control, controles As Control())
        Dim flujo As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True}
        For Each c As Control In controles
            If TypeOf c Is Label OrElse TypeOf c Is ButtonBase Then c.Text = c.Name
            If TypeOf c Is Label Then c.AutoSize = True
        Next
        flujo.Controls.AddRange(controles)
        destino.Controls.Add(flujo)
    End Sub
End Module
