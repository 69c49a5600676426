Imports System.Drawing.Imaging

Partial Public Class IconMenuItem

#Region "Property"

   Public Property TransparentColor() As Color
      Get
         Return mTransparentColor
      End Get
      Set(ByVal Value As Color)
         mTransparentColor = Value
      End Set
   End Property

#End Region

#Region "Draw"

   ''' <summary>
   ''' OwnerDraw makes the menu call OnMeasureItem and OnDrawItem; IconSize is in pixels.
   ''' </summary>
   Private Sub InitBaseValue()
      OwnerDraw = True
      IconSize = 16
   End Sub

   Private Function GetShortCutText(ByVal shortcutA As Shortcut) As String
      ' Shortcut values are cast to Keys so that KeysConverter names them, for example
      ' "Ctrl+Shift+N".
      Return New KeysConverter().ConvertToString(CType(shortcutA, Keys))
   End Function

   ' Font is Nothing unless assigned; the system's menu font is used then.
   Private ReadOnly Property DrawFont() As Font
      Get
         If Font Is Nothing Then
            Return SystemInformation.MenuFont
         End If
         Return Font
      End Get
   End Property

   ''' <summary>
   ''' A new StringFormat is built on each call because OnDrawItem changes Alignment on its copy.
   ''' HotkeyPrefix.Show underlines the letter after "&amp;" and hides the "&amp;".
   ''' </summary>
   Private Function TextFormat() As StringFormat
      Dim format As New StringFormat
      format.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show
      format.LineAlignment = StringAlignment.Center
      Return format
   End Function

   Protected Overrides Sub OnMeasureItem(ByVal e As MeasureItemEventArgs)
      MyBase.OnMeasureItem(e)
      If Text = "-" Then
         e.ItemHeight = cintBuffer * 2
         e.ItemWidth = IconSize
         Return
      End If
      Dim textSize As SizeF = e.Graphics.MeasureString(Text, DrawFont, PointF.Empty, TextFormat)
      Dim shortCutSize As SizeF = e.Graphics.MeasureString(ShortCutText, DrawFont)
      ' The width is the icon, four buffers, the text, the shortcut and two more buffers. If
      ' cintBuffer were 2, a 60 px text with a 40 px shortcut would give 16 + 8 + 60 + 40 + 4 =
      ' 128.
      e.ItemWidth = IconSize + cintBuffer * 4 + CInt(textSize.Width) + CInt(shortCutSize.Width) + cintBuffer * 2
      e.ItemHeight = Math.Max(IconSize, CInt(textSize.Height)) + cintBuffer
   End Sub

   Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
      MyBase.OnDrawItem(e)
      Dim g As Graphics = e.Graphics
      Dim bounds As Rectangle = e.Bounds
      ' The text starts after the icon plus two buffers, and a separator line starts at the same
      ' point.
      Dim textLeft As Integer = bounds.Left + IconSize + cintBuffer * 2

      If Me(e.State) AndAlso Text <> "-" Then
         g.FillRectangle(SystemBrushes.Highlight, bounds)
      Else
         g.FillRectangle(SystemBrushes.Menu, bounds)
      End If

      If Text = "-" Then
         Dim y As Integer = bounds.Top + bounds.Height \ 2
         g.DrawLine(SystemPens.ControlDark, textLeft, y, bounds.Right - cintBuffer, y)
         Return
      End If

      If Not (Bitmap Is Nothing) Then
         Dim attributes As New ImageAttributes
         ' The same colour is passed as both the low and the high key, so only that exact colour
         ' becomes transparent.
         attributes.SetColorKey(TransparentColor, TransparentColor)
         g.DrawImage(Bitmap, New Rectangle(bounds.Left + cintBuffer, bounds.Top + (bounds.Height - IconSize) \ 2, _
                     IconSize, IconSize), 0, 0, Bitmap.Width, Bitmap.Height, GraphicsUnit.Pixel, attributes)
      End If

      Dim textBrush As Brush = SystemBrushes.MenuText
      ' A disabled item is drawn grey even when it is selected.
      If Not Enabled Then
         textBrush = SystemBrushes.GrayText
      ElseIf Me(e.State) Then
         textBrush = SystemBrushes.HighlightText
      End If
      Dim format As StringFormat = TextFormat()
      Dim textRect As New RectangleF(textLeft, bounds.Top, bounds.Right - textLeft - cintBuffer * 2, bounds.Height)
      g.DrawString(Text, DrawFont, textBrush, textRect, format)
      ' The shortcut is drawn into the same rectangle, aligned right, so it shares the line with
      ' the text.
      format.Alignment = StringAlignment.Far
      g.DrawString(ShortCutText, DrawFont, textBrush, textRect, format)
   End Sub

#End Region

#Region "Member Variable"

   Private mTransparentColor As Color

#End Region

End Class
