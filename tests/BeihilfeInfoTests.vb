
''' <summary>
''' The reminder's job: of the invoices in Rechnungen_Terminüberwachung1.txt it lists the
''' unarchived ones whose due date has passed, below a row with the user's name.
''' </summary>
Public Class BeihilfeInfoTests

    ''' <summary>
    ''' Each invoice record below is eight lines: a "0" field, an invoice date 40 days back, the due
    ''' date, the amount, the number, the issuer, the patient and the archived flag.
    ''' </summary>
    <Fact>
    Public Sub Listet_nur_überfällige_nicht_archivierte_Rechnungen()
        ' Each run gets a new folder under the temp path. The trailing "/" is there because the
        ' form joins file names straight onto PfadDaten.
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), "BeihilfeInfoTest_" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(Ordner)
        ' The first line is the user's name, which becomes the grid's first row.
        Dim Zeilen As New List(Of String) From {"Max Muster"}
        Dim Rechnung = Sub(Nr As String, Fällig As Date, Archiv As Boolean)
                           Zeilen.AddRange({"0", Today.AddDays(-40).ToShortDateString, Fällig.ToShortDateString,
                                            (12.5).ToString(), Nr, "Dr. Zahn", "Max", Archiv.ToString()})
                       End Sub
        ' R-1 is 3 days overdue, R-2 is due in 30 days, R-3 is overdue but archived and R-4 is 1
        ' day overdue, so only R-1 and R-4 should be listed, in the order they were written.
        Rechnung("R-1", Today.AddDays(-3), False)
        Rechnung("R-2", Today.AddDays(30), False)
        Rechnung("R-3", Today.AddDays(-5), True)
        Rechnung("R-4", Today.AddDays(-1), False)
        File.WriteAllLines(Ordner & "Rechnungen_Terminüberwachung1.txt", Zeilen, Text.Encoding.Default)

        Beihilfe_Info.Start.ProgVariablen.PfadDaten = Ordner
        ' This subfolder is never created, so the form finds nothing under its company path.
        Beihilfe_Info.Start.ProgVariablen.PfadFirma = Ordner & "leer/"
        Using f As New Beihilfe_Info.Form()
            f.Show()
            Dim Reihen = f.DaGr_Rechnungen.Rows
            Assert.Equal(4, Reihen.Count)
            Assert.Equal("Max Muster", Reihen(0).Cells(1).Value)
            Assert.Equal("R-1", Reihen(1).Cells(2).Value)
            Assert.Equal("R-4", Reihen(2).Cells(2).Value)
            ' The amount is compared as the Double 12.5, so the cell must hold a number, not text.
            Assert.Equal(12.5, Reihen(2).Cells(1).Value)
        End Using
        ' The folder is only removed when every assertion has passed.
        Directory.Delete(Ordner, True)
    End Sub

End Class
