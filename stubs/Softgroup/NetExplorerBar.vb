' Stand-in for the commercial Softgroup.NetExplorerBar control, written from its callers in Kieg
' (Kieg.vb, Kieg.Designer.vb). Headers and items are child labels; clicking one raises
' GroupClick or ItemClick. Only the members Kieg uses.
Namespace Global.Softgroup.NetExplorerBar

    Public Enum ExplorerBarItemTypeEnum
        None
    End Enum

    Public Class GroupClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Group As ExplorerBarGroup
        Public Sub New(ByVal group As ExplorerBarGroup)
            Me.Group = group
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As ExplorerBarItem
        Public Sub New(ByVal item As ExplorerBarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class License
        Public Shared Property LicenseName As String
        Public Shared Property LicenseUser As String
        Public Shared Property LicenseKey As String
    End Class

    Public Class ExplorerBarItem
        Friend Group As ExplorerBarGroup
        Private _text As String = ""
        Private _image As Image
        Public Property Key As String = ""
        Public Property ItemType As ExplorerBarItemTypeEnum

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If Group IsNot Nothing Then Group.Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                If Group IsNot Nothing Then Group.Changed()
            End Set
        End Property
    End Class

    Public Class ExplorerBarGroup
        Friend Bar As ExplorerBar
        Private _text As String = ""
        Private _titleImage As Image
        Public Property Key As String = ""
        Public Property AnimateGroup As Boolean = True
        Public Property GradientColor As Color = SystemColors.GradientActiveCaption
        Public Property GradientEnabled As Boolean
        Public Property GradientMode As System.Drawing.Drawing2D.LinearGradientMode
        Public ReadOnly Property Items As ItemCollection

        Public Sub New()
            Items = New ItemCollection(Me)
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                Changed()
            End Set
        End Property

        Public Property TitleImage As Image
            Get
                Return _titleImage
            End Get
            Set(ByVal value As Image)
                _titleImage = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If Bar IsNot Nothing Then Bar.Rebuild()
        End Sub

        Public Class ItemCollection
            Inherits System.Collections.ObjectModel.Collection(Of ExplorerBarItem)
            Private ReadOnly _group As ExplorerBarGroup

            Friend Sub New(ByVal group As ExplorerBarGroup)
                _group = group
            End Sub

            Public Sub AddRange(ByVal items As ExplorerBarItem())
                For Each it As ExplorerBarItem In items
                    Add(it)
                Next
            End Sub

            Public Overloads Function Add(ByVal text As String, ByVal key As String, ByVal image As Image) As ExplorerBarItem
                Dim it As New ExplorerBarItem With {.Key = key, .Text = text, .Image = image}
                Add(it)
                Return it
            End Function

            Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ExplorerBarItem)
                item.Group = _group
                MyBase.InsertItem(index, item)
                _group.Changed()
            End Sub


            Protected Overrides Sub ClearItems()
                MyBase.ClearItems()
                _group.Changed()
            End Sub
        End Class
    End Class

    Public Class ExplorerBar
        Inherits Panel

        Public Event GroupClick(ByVal sender As Object, ByVal e As GroupClickEventArgs)
        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Public Property GradientColor As Color = Color.White
        Public Property GradientEnabled As Boolean
        Public Property GradientMode As System.Drawing.Drawing2D.LinearGradientMode
        Public Property ScrollBarWidth As Short = 15
        Public ReadOnly Property Groups As GroupCollection

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
            Groups = New GroupCollection(Me)
            AutoScroll = True
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        ' Lays the labels out again: a header per group, its items under it.
        Friend Sub Rebuild()
            SuspendLayout()
            For i As Integer = Controls.Count - 1 To 0 Step -1
                Controls(i).Dispose()
            Next
            Dim y As Integer = AutoScrollPosition.Y + 6
            For Each g As ExplorerBarGroup In Groups
                y = AddRow(g, g.Text, g.TitleImage, y, True) + 2
                For Each it As ExplorerBarItem In g.Items
                    y = AddRow(it, it.Text, it.Image, y, False)
                Next
                y += 8
            Next
            ResumeLayout()
        End Sub

        Private Function AddRow(ByVal tag As Object, ByVal text As String, ByVal image As Image, ByVal y As Integer, ByVal header As Boolean) As Integer
            Dim sor As New Sor With {.Tag = tag, .Text = text, .Kép = image, .Cursor = Cursors.Hand,
                .TextAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(22, 0, 0, 0),
                .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right,
                .Location = New Point(6, y), .Size = New Size(Width - ScrollBarWidth - 12, If(header, 24, 20))}
            If header Then
                sor.Font = New Font(Font, FontStyle.Bold)
                sor.BackColor = DirectCast(tag, ExplorerBarGroup).GradientColor
            Else
                sor.BackColor = Color.Transparent
            End If
            AddHandler sor.Click, AddressOf Sor_Click
            Controls.Add(sor)
            Return y + sor.Height
        End Function

        Private Sub Sor_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim tag As Object = DirectCast(sender, Control).Tag
            If TypeOf tag Is ExplorerBarGroup Then
                RaiseEvent GroupClick(Me, New GroupClickEventArgs(DirectCast(tag, ExplorerBarGroup)))
            Else
                RaiseEvent ItemClick(Me, New ItemClickEventArgs(DirectCast(tag, ExplorerBarItem)))
            End If
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If GradientEnabled AndAlso ClientRectangle.Width > 0 AndAlso ClientRectangle.Height > 0 Then
                Using b As New System.Drawing.Drawing2D.LinearGradientBrush(ClientRectangle, BackColor, GradientColor, GradientMode)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            Else
                MyBase.OnPaintBackground(e)
            End If
        End Sub

        ' A header or item row: the label's text with the image drawn at its left.
        Private Class Sor
            Inherits Label
            Public Kép As Image

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                If Kép IsNot Nothing Then
                    e.Graphics.DrawImage(Kép, 2, (Height - 16) \ 2, 16, 16)
                End If
            End Sub
        End Class

        Public Class GroupCollection
            Inherits System.Collections.ObjectModel.Collection(Of ExplorerBarGroup)
            Private ReadOnly _bar As ExplorerBar

            Friend Sub New(ByVal bar As ExplorerBar)
                _bar = bar
            End Sub

            Public Sub AddRange(ByVal groups As ExplorerBarGroup())
                For Each g As ExplorerBarGroup In groups
                    Add(g)
                Next
            End Sub

            Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ExplorerBarGroup)
                item.Bar = _bar
                MyBase.InsertItem(index, item)
                _bar.Rebuild()
            End Sub


            Protected Overrides Sub ClearItems()
                MyBase.ClearItems()
                _bar.Rebuild()
            End Sub
        End Class
    End Class

End Namespace
