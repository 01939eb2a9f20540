''' <summary>
''' Checks through reflection that installinfo has exactly 24 public shared fields, each of which
''' starts as False.
''' </summary>
Module InstallinfoTests

    Public Sub EveryInstallChoiceBeginsUnselected()
        Dim choices = GetType(installinfo).GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
        Same(24, choices.Length, "choices")
        For Each choice In choices
            Same(False, choice.GetValue(Nothing), choice.Name)
        Next
    End Sub
End Module
