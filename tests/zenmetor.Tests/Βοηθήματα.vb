Imports System.IO

''' <summary>The program's helpers that stand apart from its windows: the Greeklish conversion of a text file.</summary>
Public Class ΒοηθήματαTests

    <Fact>
    Public Sub Greeklish_ξαναγράφει_το_αρχείο_χωρίς_γραμμή_παραπάνω()
        ' A fresh folder under the temp path for each run, removed in Finally even when the
        ' assertion fails.
        Dim φάκελος = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(φάκελος)
        Try
            Dim αρχείο = Path.Combine(φάκελος, "κείμενο.txt")
            File.WriteAllLines(αρχείο, {"Καλημέρα Θεσσαλονίκη", "Ψωμί 2 τεμ."})
            ' The class is reached by reflection and its method is called as Shared with the
            ' file's path.
            Dim greeklish = GetType(zenmetor.xf_main).Assembly.GetType("zenmetor.ΑΑΔΕ.βοηθηματα.greeklish.greeklish")
            greeklish.GetMethod("ΜετατροπηΣεGreeklish").Invoke(Nothing, {αρχείο})
            ' Comparing whole arrays means an extra blank line written at the end would add a
            ' third element and fail.
            Assert.Equal({"Kalimera Tessaloniki", "Comi 2 tem."}, File.ReadAllLines(αρχείο))
        Finally
            Directory.Delete(φάκελος, True)
        End Try
    End Sub
End Class
