' A menu item that carries a bitmap icon, a font and an icon size alongside its text. The
' constructors that take a bitmap store it and take its top-left pixel as the transparent colour,
' and every constructor then calls InitBaseValue. IsSelected and ShortCutText give drawing code
' the selected state of an item and the label of its shortcut.
Imports System.Drawing.Drawing2D

#Region "CheckIconMenuItem Style"

Partial Public Class IconMenuItem
   Inherits System.Windows.Forms.MenuItem

#Region "Constructor"

   Public Sub New()
      InitBaseValue()
   End Sub

   Public Sub New(ByVal text As String)
      MyBase.New(text)
      InitBaseValue()
   End Sub

   Public Sub New(ByVal text As String, ByVal bitmapA As Bitmap)
      MyBase.New(text)
      ' Pixel (0,0) becomes the transparent colour, so an icon's top-left corner must show its
      ' background; a Nothing bitmap leaves TransparentColor unset.
      Bitmap = bitmapA
      If Not (Bitmap Is Nothing) Then
         TransparentColor = Bitmap.GetPixel(0, 0)
      End If
      InitBaseValue()
   End Sub

   Public Sub New(ByVal menuText As String, ByVal HandlerClick As EventHandler, _
                  ByVal bitmapA As Bitmap)
      MyBase.New(menuText, HandlerClick)
      Bitmap = bitmapA
      If Not (Bitmap Is Nothing) Then
         TransparentColor = Bitmap.GetPixel(0, 0)
      End If
      InitBaseValue()
   End Sub

#End Region

#Region "Property"

   Public Property Font() As Font
      Get
         Return mFont
      End Get
      Set(ByVal Value As Font)
         mFont = Value
      End Set
   End Property

   Public Property Bitmap() As Bitmap
      Get
         Return mBitmap
      End Get
      Set(ByVal Value As Bitmap)
         mBitmap = Value
      End Set
   End Property

   Public Property IconSize() As Integer
      Get
         Return mintIconSize
      End Get
      Set(ByVal Value As Integer)
         mintIconSize = Value
      End Set
   End Property

   Protected Default ReadOnly Property IsSelected(ByVal State As DrawItemState) _
                            As Boolean
      Get
         ' Only the Selected bit is masked, so a state that combines Selected with Focus still
         ' counts as selected.
         If (State And DrawItemState.Selected) = DrawItemState.Selected Then
            Return True
         Else
            Return False
         End If
      End Get
   End Property

   Protected ReadOnly Property ShortCutText() As String
      Get
         ' With no shortcut assigned this returns an empty string, never Nothing.
         If ShortCut <> Shortcut.None Then
            Return GetShortCutText(ShortCut)
         Else
            Return ""
         End If
      End Get
   End Property

#End Region

#Region "Member Variable"

   Private mFont As Font
   Private mBitmap As Bitmap
   Private mintIconSize As Integer
   Private Const cintBuffer As Integer = 4

#End Region

End Class

#End Region
