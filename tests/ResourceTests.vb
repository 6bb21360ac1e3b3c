Imports System.Collections
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports Xunit

Public Class ResourceTests

    'Jedes Formular findet seine Ressourcen (EvdeRa.<Formular>.resources), jeder Schlüssel im Typ, den
    'InitializeComponent erwartet: $this.Icon ein Icon, *.Text ein String, sonst ein Bild
    <Fact>
    Public Sub Formularressourcen_laden()
        ' Expected resource key count per form; adding or removing any resource on one of these
        ' forms changes its count and fails the test.
        Dim xAnzahl As New Dictionary(Of Type, Integer) From {
            {GetType(EvdeRa.EvdeRa_00001), 69}, {GetType(EvdeRa.EvdeRa_00002), 8}, {GetType(EvdeRa.EvdeRa_00004), 4},
            {GetType(EvdeRa.EvdeRa_00006), 4}, {GetType(EvdeRa.EvdeRa_00007), 22}, {GetType(EvdeRa.EvdeRa_00009), 4},
            {GetType(EvdeRa.EvdeRa_00010), 4}, {GetType(EvdeRa.EvdeRa_00011), 12}, {GetType(EvdeRa.EvdeRa_00013), 4},
            {GetType(EvdeRa.EvdeRa_00016), 5}, {GetType(EvdeRa.EvdeRa_00018), 5}, {GetType(EvdeRa.EvdeRa_00019), 5},
            {GetType(EvdeRa.EvdeRa_00020), 5}, {GetType(EvdeRa.EvdeRa_00022), 5}, {GetType(EvdeRa.EvdeRa_00023), 20},
            {GetType(EvdeRa.EvdeRa_00024), 4}, {GetType(EvdeRa.EvdeRa_00028), 6}, {GetType(EvdeRa.EvdeRa_00033), 5},
            {GetType(EvdeRa.EvdeRa_00034), 5}, {GetType(EvdeRa.EvdeRa_00037), 5}, {GetType(EvdeRa.EvdeRa_00701), 9},
            {GetType(EvdeRa.EvdeRa_99999), 7}, {GetType(EvdeRa.SplashScreen1), 3}}

        For Each xFormular In xAnzahl
            Dim xResources As New ComponentResourceManager(xFormular.Key)
            Dim xSchluessel As New List(Of String)
            ' The invariant culture with createIfNotExists and tryParents set reads the neutral
            ' resources built into the assembly.
            For Each xEintrag As DictionaryEntry In xResources.GetResourceSet(CultureInfo.InvariantCulture, True, True)
                xSchluessel.Add(CStr(xEintrag.Key))
            Next
            ' The count is checked before the types, so a missing or extra key fails even when
            ' every present value has the right type.
            Assert.Equal(xFormular.Value, xSchluessel.Count)
            For Each xName In xSchluessel
                Dim xWert = xResources.GetObject(xName)
                If xName = "$this.Icon" Then
                    Assert.IsType(Of Icon)(xWert)
                ElseIf xName.EndsWith(".Text") Then
                    ' Text entries are read through GetString, which accepts only string values.
                    Assert.IsType(Of String)(xResources.GetString(xName))
                Else
                    ' Every other key must hold an Image or a subtype such as Bitmap, because
                    ' InitializeComponent assigns them as pictures.
                    Assert.IsAssignableFrom(Of Image)(xWert)
                End If
            Next
        Next

        ' The project-wide resource is checked as well, since it is not tied to any form.
        Assert.IsAssignableFrom(Of Image)(Global.EvdeRa.My.Resources.Resources.Icon_ChangedValues)
    End Sub

End Class
