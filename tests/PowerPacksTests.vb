Imports System.Drawing.Printing

Public Class PowerPacksTests

    <Fact>
    Public Sub Scratch()
        UI.Run(Sub()
                   Dim f As New frmOptions
                   f.Show()
                   f.PrintForm1.PrinterSettings = New PrinterSettings With {.PrintToFile = True, .PrintFileName = "/tmp/pp/out.ps"}
                   f.PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
                   f.PrintForm1.Print(f, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
                   f.PrintForm1.PrinterSettings = New PrinterSettings With {.PrinterName = "PDF"}
                   f.PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
                   f.PrintForm1.Print(f, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
                   f.Close()
               End Sub)
    End Sub

End Class
