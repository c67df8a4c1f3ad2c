Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the dialogs as the program does, through the default instances, and raises the
''' controls' own events.
''' </summary>
Friend Module Hilfen

    ''' <summary>
    ''' A fresh default Dialog2, shown without a modal loop so that its Load runs.
    ''' </summary>
    Function GeoeffneterDialog() As Dialog2
        My.MyProject.Forms.Dialog2 = Nothing
        Dim dialog As Dialog2 = My.MyProject.Forms.Dialog2
        dialog.Show()
        Return dialog
    End Function

    Sub Ausloesen(ByVal ziel As Object, ByVal methode As String, ByVal args As EventArgs)
        ziel.GetType().GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ziel, New Object() {args})
    End Sub

    Function Geschuetzt(ByVal ziel As Object, ByVal name As String) As Object
        Dim typ As Type = ziel.GetType()
        Dim methode As MethodInfo = typ.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic)
        If methode IsNot Nothing Then Return methode.Invoke(ziel, Nothing)
        Return typ.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(ziel)
    End Function

End Module
