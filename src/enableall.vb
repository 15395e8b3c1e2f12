''' <summary>
''' Restores the main form to its idle state: it shows the first two ribbon tabs, hides the third,
''' reselects and redraws the ribbon, and re-enables both context menus and the listed buttons.
''' </summary>
Module enableall
    Public Sub enableall1()
        Form1.RibbonTabItem1.Visible = True
        Form1.RibbonTabItem2.Visible = True
        Form1.RibbonTabItem3.Visible = False
        Form1.RibbonControl1.SelectFirstVisibleRibbonTab()
        Form1.RibbonControl1.Refresh()
        Form1.ContextMenuStrip1.Enabled = True
        Form1.ContextMenuStrip2.Enabled = True
        Form1.ButtonItem1.Enabled = True
        Form1.ButtonItem28.Enabled = True
        Form1.ButtonItem29.Enabled = True
        Form1.Office2007StartButton1.Enabled = True
    End Sub

End Module
