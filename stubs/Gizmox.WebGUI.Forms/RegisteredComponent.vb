' Stand-in for Visual WebGui's host (Gizmox.WebGUI.Forms): a component that
' hosts a page, kept by ID for the application's life, holding the text that
' the host has. It is no Visual WebGui application.
Namespace Gizmox.WebGUI.Forms
    Public Class RegisteredComponent
        Private Shared ReadOnly componentes As New Dictionary(Of Long, RegisteredComponent)

        Private Sub New(id As Long)
            Me.ID = id
        End Sub

        Public ReadOnly Property ID As Long

        Public Property Text As String = ""

        ' The component registered as id, registered on first use; a new one when id is empty.
        Public Shared Function GetComponent(id As String) As RegisteredComponent
            SyncLock componentes
                Dim numero As Long = If(String.IsNullOrEmpty(id), componentes.Keys.DefaultIfEmpty().Max() + 1, Long.Parse(id))
                Dim componente As RegisteredComponent = Nothing
                If Not componentes.TryGetValue(numero, componente) Then
                    componente = New RegisteredComponent(numero)
                    componentes.Add(numero, componente)
                End If
                Return componente
            End SyncLock
        End Function
    End Class
End Namespace
