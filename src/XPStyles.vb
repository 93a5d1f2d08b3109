' Starts the program: enables visual styles, then runs Form1 until it closes.
Imports glblControls

Module XPStyles
    <STAThread()> _
    Sub main()
        ' Called before any form is created so controls pick up visual styles.
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub
End Module
