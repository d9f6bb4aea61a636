''' <summary>
''' Hands the configured Customers connection string to the data layer, then runs Form1 with visual
''' styles.
''' </summary>
Module AppMain

    Sub Main()
        MicroFour.StrataFrame.Data.DataLayer.ConnectionString = System.Configuration.ConfigurationManager.ConnectionStrings("Customers").ConnectionString
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.Run(New Form1())
    End Sub
End Module
