'Barra de progresso do update: pinta a parte Value de Maximum como uma barra cheia.
Public Class TOProgressbar
    Inherits Control

    Private _Value As Integer
    Private _Maximum As Integer = 100

    Public Property Animated As Boolean
    Public Property Colors As Bloom()
    Public Property Customization As String
    Public Property Image As Image
    Public Property NoRounding As Boolean
    Public Property Transparent As Boolean

    Public Property Value As Integer
        Get
            Return _Value
        End Get
        Set(ByVal value As Integer)
            _Value = value
            Invalidate()
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return _Maximum
        End Get
        Set(ByVal value As Integer)
            _Maximum = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If _Maximum > 0 Then
            e.Graphics.FillRectangle(Brushes.SteelBlue, 0, 0, CInt(Width * Math.Min(_Value, _Maximum) / _Maximum), Height)
        End If
    End Sub
End Class

'Cor com nome, usada na lista Colors da barra.
Public Structure Bloom
    Public Name As String
    Public Color As Color
End Structure
