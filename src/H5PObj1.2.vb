Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, never from the finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'requise par le Concepteur Windows Form

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere bind its click and hover handlers.
    ''' </summary>
    Public WithEvents ButtonObj1Sp As System.Windows.Forms.Button
End Class
