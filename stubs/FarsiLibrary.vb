' Stand-in for FarsiLibrary.Win's FATabStrip and FATabStripItem, an outside tab control: a strip
' of headers, one per item, over the page of the selected item.

Namespace FarsiLibrary.Win

    Public Class FATabStrip
        Inherits Control
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 22
        Private m_oSelected As FATabStripItem

        Public Sub New()
            Items = New FATabStripItemCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Items() As FATabStripItemCollection
        ''' <summary>
        ''' AlwaysShowClose and AlwaysShowMenuGlyph are only stored here: this stub draws no close
        ''' button and no menu glyph on the strip, which the FarsiLibrary strip shows when these are
        ''' set.
        ''' </summary>
        Public Property AlwaysShowClose() As Boolean
        Public Property AlwaysShowMenuGlyph() As Boolean

        Public Property SelectedItem() As FATabStripItem
            Get
                Return m_oSelected
            End Get
            Set(ByVal value As FATabStripItem)
                m_oSelected = value
                For Each oItem As FATabStripItem In Items
                    oItem.SetSelected(oItem Is value)
                Next
                Invalidate()
            End Set
        End Property

        ''' <summary>The pages fill the strip below the headers.</summary>
        Public Overrides ReadOnly Property DisplayRectangle() As Rectangle
            Get
                Return New Rectangle(0, HeaderHeight, Width, Math.Max(0, Height - HeaderHeight))
            End Get
        End Property

        Private Function HeaderBounds(ByVal iIndex As Integer) As Rectangle
            Dim x As Integer = 2
            For i As Integer = 0 To iIndex
                Dim w As Integer = TextRenderer.MeasureText(Items(i).Title, Font).Width + 16
                If i = iIndex Then
                    Return New Rectangle(x, 2, w, HeaderHeight - 2)
                End If
                x += w + 2
            Next
            Return Rectangle.Empty
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            For i As Integer = 0 To Items.Count - 1
                Dim rc As Rectangle = HeaderBounds(i)
                Using oBrush As New SolidBrush(IIf(Items(i) Is m_oSelected, SystemColors.Window, SystemColors.Control))
                    e.Graphics.FillRectangle(oBrush, rc)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, rc)
                TextRenderer.DrawText(e.Graphics, Items(i).Title, Font, rc, ForeColor, _
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
        End Sub

        ''' <summary>A click on a header selects its item.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            For i As Integer = 0 To Items.Count - 1
                If HeaderBounds(i).Contains(e.Location) Then
                    SelectedItem = Items(i)
                End If
            Next
            MyBase.OnMouseDown(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FATabStripItemCollection
        Inherits Collection(Of FATabStripItem)

        Private ReadOnly m_oOwner As FATabStrip

        Friend Sub New(ByVal oOwner As FATabStrip)
            m_oOwner = oOwner
        End Sub

        Public Sub AddRange(ByVal oItems() As FATabStripItem)
            For Each oItem As FATabStripItem In oItems
                Add(oItem)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As FATabStripItem)
            MyBase.InsertItem(index, item)
            item.Dock = DockStyle.Fill
            item.SetSelected(item Is m_oOwner.SelectedItem)
            m_oOwner.Controls.Add(item)
        End Sub
    End Class

    Public Class FATabStripItem
        Inherits Panel

        Private m_sTitle As String = ""
        Private m_bSelected As Boolean

        Public Event Changed As EventHandler

        ''' <summary>
        ''' CanClose and IsDrawn are only stored; with no close button drawn in this stub, an item
        ''' cannot be closed from its header.
        ''' </summary>
        Public Property CanClose() As Boolean = True
        Public Property IsDrawn() As Boolean

        Public Property Title() As String
            Get
                Return m_sTitle
            End Get
            Set(ByVal value As String)
                m_sTitle = value
                If Not Parent Is Nothing Then Parent.Invalidate()
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return m_bSelected
            End Get
            Set(ByVal value As Boolean)
                Dim oStrip As FATabStrip = TryCast(Parent, FATabStrip)
                If value AndAlso Not oStrip Is Nothing Then
                    oStrip.SelectedItem = Me
                Else
                    SetSelected(value)
                End If
            End Set
        End Property

        Friend Sub SetSelected(ByVal value As Boolean)
            Visible = value
            If m_bSelected <> value Then
                m_bSelected = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End If
        End Sub
    End Class

End Namespace
