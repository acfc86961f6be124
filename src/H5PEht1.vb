Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dim at class level declares a Private field. It starts as Nothing, not as an empty string.
    ''' The = operator treats Nothing like "", but calling a member such as Length on it throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim HEhtErfAend As String 'Ob Eigentümer/Einheit zubuchen oder Zieleigentümer von Einheiten eine Umbuchung oder zu teilender Eigentümer oder Jahresabrechnung
    'Für Zubuchung
    Private LVItemObjNr As ListViewItem
    ''' <summary>
    ''' Both items start as Nothing and stay so until code assigns one. Reading a property such as
    ''' Text from them before then throws a NullReferenceException.
    ''' </summary>
    Private LVItemEhtNr As ListViewItem
    ''' <summary>
    ''' Each form instance gets its own copy, starting as False, so its state does not carry over to
    ''' another instance of the form.
    ''' </summary>
    Private H1Durchl As Boolean

    ''' <summary>
    ''' These Short fields hold -32768 to 32767. An Integer value stored here is narrowed, and one
    ''' above the range, for example 40000, throws an OverflowException during the conversion.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short
    Private HListViewEhtNrHoeheVoll As Short
    Private HListViewEhtNrHoeheKlein As Short
    Private HListViewEhtNrMaxAnz As Short

    ''' <summary>
    ''' Only this counter is Long. HWohGeloescht below is Short and stops at 32767: with integer
    ''' overflow checks on, adding 1 to 32767 throws an OverflowException instead of wrapping to
    ''' -32768.
    ''' </summary>
    Private HZalGeloescht As Long
    ''' <summary>
    ''' Mixing this Short with the Long above in one expression widens it to Long. Assigning such a
    ''' Long result back to this field narrows it again and throws once the value passes 32767.
    ''' </summary>
    Private HWohGeloescht As Short

End Class
