' Stand-in for SetItemData of Microsoft.VisualBasic.Compatibility.VB6 (the VB6 compatibility
' library is not to be had here): keeps a number beside each item of a list or combo box.
Imports System.Runtime.CompilerServices

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support
        Private ReadOnly itemData As New ConditionalWeakTable(Of Object, Dictionary(Of Integer, Integer))

        Public Sub SetItemData(ByVal list As Object, ByVal Index As Integer, ByVal ItemData As Integer)
            Support.itemData.GetOrCreateValue(list)(Index) = ItemData
        End Sub
    End Module

End Namespace
