' Stand-in for Microsoft Word's automation object (CreateObject("Word.Application")). Word is a host
' program, not rebuilt here: documents hold the text put into them, and CheckGrammar has no dialog,
' so the text stays as it is.
Imports System.Runtime.InteropServices

Namespace Word

    <ProgId("Word.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Version As String = "12.0"
        Public ReadOnly Property Documents As New Documents(Me)
        Public ReadOnly Property Selection As New Selection(Me)
        Friend ActiveDocument As Document

        Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing)
            ActiveDocument = Nothing
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly app As Application

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        Public Function Add(Optional ByVal Template As Object = Nothing, Optional ByVal NewTemplate As Object = Nothing, Optional ByVal DocumentType As Object = Nothing, Optional ByVal Visible As Object = Nothing) As Document
            app.ActiveDocument = New Document
            Return app.ActiveDocument
        End Function
    End Class

    Public Class Document
        Public ReadOnly Property Content As String = ""

        Friend Sub Insert(ByVal text As String)
            _Content &= text
        End Sub

        Public Sub CheckGrammar()
        End Sub

        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    ''' <summary>Setting Text puts it into the active document, where it stays selected.</summary>
    Public Class Selection
        Private ReadOnly app As Application
        Private selected As String = ""

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        Public Property Text As String
            Get
                Return selected
            End Get
            Set(ByVal value As String)
                app.ActiveDocument.Insert(value)
                selected = value
            End Set
        End Property
    End Class

End Namespace
