' Lets the user move and resize the selected field on the password layout by dragging nine handle
' buttons arranged as a rectangle around it: four corners, four edge midpoints and a center. Each
' handle's Tag acts as a drag flag. MouseDown sets it to "1" and MouseUp sets it to "0", and the
' handle's MouseMove handler repositions the affected handles only while that flag is set. Every
' move calls Scaling, which redraws the outline and shows live coordinates. Releasing a handle
' calls StopScaling, which derives the field's bounds from the handle positions and writes them to
' DataStorage. All of this is skipped while PasswordPanelControlsIndex is -1, meaning nothing is
' selected.
#Region "Imports"

Imports Dorvator.Data.DataStorage
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports Dorvator.Security
Imports System.Security.Cryptography
Imports AesLib

#End Region

Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl

    ' The data storage object for this control - the only interface to the database

    ' This array contains references to all the panel controls on the panel that contain the controls

    ' This is the GUID that identifies the parent control

    ' Holds the index of the selected password control

#Region "Forms Designer Code"

#End Region

    ''' <summary>
    ''' Puts the selected field and then every handle at the top of the z-order. The handles are
    ''' raised last, so they sit above the field they surround and stay clickable, and they are also
    ''' made visible. With no selection (index -1) it hides the handles instead.
    ''' </summary>
    Private Sub BringScaleRectangleToFront()
        If PasswordPanelControlsIndex > -1 Then
            PasswordPanelControls(PasswordPanelControlsIndex).BringToFront()
            butLeftTop.BringToFront()
            butLeft.BringToFront()
            butLeftBottom.BringToFront()
            butRightTop.BringToFront()
            butRight.BringToFront()
            butRightBottom.BringToFront()
            butCenterTop.BringToFront()
            butCenterBottom.BringToFront()
            butCenter.BringToFront()
            butLeftTop.Visible = True
            butLeft.Visible = True
            butLeftBottom.Visible = True
            butRightTop.Visible = True
            butRight.Visible = True
            butRightBottom.Visible = True
            butCenterTop.Visible = True
            butCenterBottom.Visible = True
            butCenter.Visible = True
        Else
            HideScaleRectangle()
        End If
    End Sub

    ''' <summary>
    ''' Hides all nine handles; the outline panels and the stored field positions are left as they
    ''' are.
    ''' </summary>
    Private Sub HideScaleRectangle()
        butLeftTop.Visible = False
        butLeft.Visible = False
        butLeftBottom.Visible = False
        butRightTop.Visible = False
        butRight.Visible = False
        butRightBottom.Visible = False
        butCenterTop.Visible = False
        butCenterBottom.Visible = False
        butCenter.Visible = False
    End Sub

    ''' <summary>
    ''' Called on every drag step. It refreshes the outline through RedrawRectangle, copies the
    ''' outline's position and size into the four text boxes and shows the outline panels.
    ''' </summary>
    Private Sub Scaling()
        ' With no selected field there is nothing to outline, so drags have no visible effect.
        If PasswordPanelControlsIndex = -1 Then Exit Sub
        ' Layout is suspended around the panel and text box changes so they are applied as one
        ' batch. ResumeLayout runs after the Try, so it is reached even when an exception is
        ' caught.
        Me.SuspendLayout()
        Try
            RedrawRectangle()

            ' The displayed location is read from the left outline panel and the size from the top
            ' and left panels. These are read after RedrawRectangle has run, so the boxes show the
            ' outline rather than the raw handle positions.
            txtLocationX.Text = panLeft.Left.ToString
            txtLocationY.Text = panLeft.Top.ToString
            txtSizeX.Text = panTop.Width
            txtSizeY.Text = panLeft.Height

            ' Set the panels to Visible = True
            panLeft.Visible = True
            panRight.Visible = True
            panTop.Visible = True
            panBottom.Visible = True

        Catch ex As Exception
            [Error].ErrorHandler.ShowDialog()
        End Try
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Ends a drag: hides the outline, computes the field's bounds from the handle positions and
    ''' saves them through DataStorage.Fields for this parent and field.
    ''' </summary>
    Private Sub StopScaling()
        If PasswordPanelControlsIndex = -1 Then Exit Sub

        Me.SuspendLayout()

        Try
            ' Set the panels to Visible = False
            panLeft.Visible = False
            panRight.Visible = False
            panTop.Visible = False
            panBottom.Visible = False
            ' The selected control's Tag is a comma-separated string whose second token is the
            ' numeric field ID. A Tag with fewer tokens or a non-numeric second token throws here,
            ' the error dialog is shown and nothing is saved.
            Dim Tokens() As String = CStr(PasswordPanelControls(PasswordPanelControlsIndex).Tag).Split(","c)
            Dim FieldID As Integer = Tokens(1)
            ' The field fills the gap between the inner edges of the handles. Example: handles 8
            ' wide and high, top-left at (20, 30), top-right at Left 128 and bottom-left at Top 98
            ' give left 28, top 38, width 128 - 20 - 8 = 100 and height 98 - 30 - 8 = 60.
            Dim Width As Integer = butRightTop.Left - butLeftTop.Left - butLeftTop.Width
            Dim Height As Integer = butLeftBottom.Top - butLeftTop.Top - butLeftTop.Height
            With Me.DataStorage.Fields
                ' These are four separate setter calls, each keyed by ParentGUID and FieldID. If
                ' one throws, the ones before it have already been applied.
                .SetFieldLeftPos(Me.ParentGUID, FieldID, butLeftTop.Left + butLeftTop.Width)
                .SetFieldTopPos(Me.ParentGUID, FieldID, butLeftTop.Top + butLeftTop.Height)
                .SetFieldWidth(Me.ParentGUID, FieldID, Width)
                .SetFieldHeight(Me.ParentGUID, FieldID, Height)
            End With
            txtLocationX.Text = panLeft.Left.ToString
            txtLocationY.Text = panLeft.Top.ToString
            txtSizeX.Text = panTop.Width
            txtSizeY.Text = panLeft.Height

        Catch ex As Exception
            [Error].ErrorHandler.ShowDialog()
        End Try
        Me.ResumeLayout(False)
        ' RedrawControls is outside the Try, so the controls are redrawn even if saving failed.
        Me.RedrawControls()
    End Sub

#Region "RightScale"


    ''' <summary>
    ''' Dragging the bottom-right corner moves the right column and the bottom row together and
    ''' recenters the middle handles. Horizontal and vertical changes are tested separately, so one
    ''' axis can move while the other is rejected.
    ''' </summary>
    Private Sub butRightBottom_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butRightBottom.MouseMove
        If butRightBottom.Tag = "1" Then
            UpdateCoords()
            Dim newX As Integer
            Dim newY As Integer
            'set value of X
            newX = PointToClient(MousePosition).X - butRightBottom.Width / 2
            newY = PointToClient(MousePosition).Y - butRightBottom.Height / 2

            'set value of X
            If newX > (butLeftTop.Left + butLeftTop.Width) Then
                butRightBottom.Left = newX
                butRightTop.Left = butRightBottom.Left
                butRight.Left = butRightBottom.Left
                ' The middle column is placed halfway between the bottom corners. Example: left 20
                ' and right 128 give (128 - 20) / 2 + 20 = 74.
                butCenterBottom.Left = (butRightBottom.Left - butLeftBottom.Left) / 2 + butLeftBottom.Left
                butCenterTop.Left = butCenterBottom.Left
                butCenter.Left = butCenterTop.Left
            End If
            'set value of Y
            If newY > (butRightTop.Top + butRightTop.Height) Then
                butRightBottom.Top = newY
                butLeftBottom.Top = butRightBottom.Top
                butCenterBottom.Top = butRightBottom.Top
                ' The middle row is recomputed from the top and bottom right corners, so
                ' butRightBottom.Top must already hold its new value.
                butRight.Top = (butRightBottom.Top - butRightTop.Top) / 2 + butRightTop.Top
                butLeft.Top = butRight.Top
                butCenter.Top = butLeft.Top
            End If
            Me.Scaling()
        End If
    End Sub

    ''' <summary>
    ''' Marks this handle as being dragged. Windows Forms captures the mouse for the control that
    ''' received MouseDown, so its MouseMove keeps firing while the button is held, even when the
    ''' cursor leaves the handle.
    ''' </summary>
    Private Sub butRightBottom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butRightBottom.MouseDown
        butRightBottom.Tag = "1"
    End Sub

    ''' <summary>
    ''' Clearing the flag stops further moves, and StopScaling saves the result. It runs on every
    ''' release, even when the handle was not moved.
    ''' </summary>
    Private Sub butRightBottom_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butRightBottom.MouseUp
        butRightBottom.Tag = "0"
        StopScaling()
    End Sub

    ''' <summary>
    ''' The right edge handle changes only the width, applying just the horizontal part of the
    ''' bottom-right corner's logic.
    ''' </summary>
    Private Sub butRight_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butRight.MouseMove
        If butRight.Tag = "1" Then
            UpdateCoords()
            Dim newX As Integer
            'set value of X
            newX = PointToClient(MousePosition).X - butRightBottom.Width / 2
            'set value of X
            If newX > (butLeftTop.Left + butLeftTop.Width) Then
                butRight.Left = newX
                butRightBottom.Left = butRight.Left
                butRightTop.Left = butRight.Left
                butCenterBottom.Left = (butRightBottom.Left - butLeftBottom.Left) / 2 + butLeftBottom.Left
                butCenterTop.Left = butCenterBottom.Left
                butCenter.Left = butCenterTop.Left

            End If
            Me.Scaling()
        End If
    End Sub

    Private Sub butRight_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butRight.MouseDown
        butRight.Tag = "1"
    End Sub

    Private Sub butRight_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butRight.MouseUp
        butRight.Tag = "0"
        StopScaling()
    End Sub

#End Region

#Region "MiddleScaler"

    Private Sub butCenterBottom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCenterBottom.MouseDown
        butCenterBottom.Tag = "1"
    End Sub

    Private Sub butCenterBottom_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCenterBottom.MouseUp
        butCenterBottom.Tag = "0"
        StopScaling()
    End Sub

    ''' <summary>
    ''' The bottom edge handle changes only the height: it moves the bottom row and recenters the
    ''' middle row.
    ''' </summary>
    Private Sub butCenterBottom_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCenterBottom.MouseMove
        If butCenterBottom.Tag = "1" Then
            UpdateCoords()
            Dim newY As Integer
            'set value of Y
            newY = PointToClient(MousePosition).Y - butRightBottom.Height / 2
            'set value of y
            If newY > (butRightTop.Top + butRightTop.Height) Then
                butCenterBottom.Top = newY
                butRightBottom.Top = butCenterBottom.Top
                butLeftBottom.Top = butCenterBottom.Top
                butRight.Top = (butRightBottom.Top - butRightTop.Top) / 2 + butRightTop.Top
                butLeft.Top = butRight.Top
                butCenter.Top = butLeft.Top
            End If
            Me.Scaling()
        End If
    End Sub

    Private Sub butRightTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butRightTop.MouseDown
        butRightTop.Tag = "1"
    End Sub

    Private Sub butRightTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butRightTop.MouseUp
        butRightTop.Tag = "0"
        StopScaling()
    End Sub

    ''' <summary>
    ''' The top-right corner shares its horizontal rule with the right edge and its vertical rule
    ''' with the top edge.
    ''' </summary>
    Private Sub butRightTop_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butRightTop.MouseMove
        If butRightTop.Tag = "1" Then
            UpdateCoords()
            Dim newX As Integer
            Dim newY As Integer
            'set value of X
            newX = PointToClient(MousePosition).X - butRightBottom.Width / 2
            newY = PointToClient(MousePosition).Y - butRightBottom.Height / 2

            ''set value of X
            If newX > (butLeftTop.Left + butLeftTop.Width) Then
                butRightTop.Left = newX
                butRight.Left = butRightTop.Left
                ' butRightBottom.Left must be updated before the next line, because the middle
                ' column is derived from the bottom corners.
                butRightBottom.Left = butRightTop.Left
                butCenterBottom.Left = (butRightBottom.Left - butLeftBottom.Left) / 2 + butLeftBottom.Left
                butCenterTop.Left = butCenterBottom.Left
                butCenter.Left = butCenterTop.Left

            End If
            ' The top row may not go above the control (newY of 0 or more) and must stay above the
            ' bottom row by at least a handle's height. Example: with the bottom row at Top 98 and
            ' 8-high handles, newY is accepted from 0 to 89.
            If newY >= 0 And newY < butLeftBottom.Top - butLeftBottom.Height Then
                butRightTop.Top = newY
                butCenterTop.Top = butRightTop.Top
                butLeftTop.Top = butRightTop.Top
                butRight.Top = (butRightBottom.Top - butRightTop.Top) / 2 + butRightTop.Top
                butLeft.Top = butRight.Top
                butCenter.Top = butLeft.Top
            End If
            Me.Scaling()
        End If
    End Sub

    Private Sub butCenterTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCenterTop.MouseDown
        butCenterTop.Tag = "1"
    End Sub

    Private Sub butCenterTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCenterTop.MouseUp
        butCenterTop.Tag = "0"
        StopScaling()
    End Sub

    ''' <summary>
    ''' The top edge handle moves only the top row while the bottom row stays fixed, so the field
    ''' grows or shrinks from above.
    ''' </summary>
    Private Sub butCenterTop_MouseMove1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCenterTop.MouseMove
        If butCenterTop.Tag = "1" Then
            UpdateCoords()
            Dim newY As Integer
            'set value of Y
            newY = PointToClient(MousePosition).Y - butRightBottom.Height / 2
            ''set value of y
            If newY >= 0 And newY < butLeftBottom.Top - butLeftBottom.Height Then
                butCenterTop.Top = newY
                butRightTop.Top = butCenterTop.Top
                butLeftTop.Top = butCenterTop.Top
                butRight.Top = (butRightBottom.Top - butRightTop.Top) / 2 + butRightTop.Top
                butLeft.Top = butRight.Top
                butCenter.Top = butLeft.Top
            End If
            Me.Scaling()
        End If
    End Sub

    Private Sub butLeftTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butLeftTop.MouseDown
        butLeftTop.Tag = "1"
    End Sub

    Private Sub butLeftTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butLeftTop.MouseUp
        butLeftTop.Tag = "0"
        StopScaling()
    End Sub

    ''' <summary>
    ''' The top-left corner moves the left column and the top row. Its horizontal limit keeps it
    ''' inside the control's left edge and left of the right column.
    ''' </summary>
    Private Sub butLeftTop_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butLeftTop.MouseMove
        If butLeftTop.Tag = "1" Then
            UpdateCoords()
            Dim newY As Integer
            Dim newX As Integer
            'set value of X
            newX = PointToClient(MousePosition).X - butRightBottom.Width / 2
            newY = PointToClient(MousePosition).Y - butRightBottom.Height / 2

            ''set value of x
            If newX >= 0 And newX < (butRightTop.Left - butRightTop.Width / 2) Then
                butLeftTop.Left = newX
                butLeft.Left = butLeftTop.Left
                butLeftBottom.Left = butLeftTop.Left
                ' butLeftBottom.Left was just set, so the middle column is recentered from the new
                ' left edge.
                butCenterBottom.Left = (butRightBottom.Left - butLeftBottom.Left) / 2 + butLeftBottom.Left
                butCenterTop.Left = butCenterBottom.Left
                butCenter.Left = butCenterTop.Left
            End If
            If newY >= 0 And newY < butLeftBottom.Top - butLeftBottom.Height Then
                butLeftTop.Top = newY
                butCenterTop.Top = butLeftTop.Top
                butRightTop.Top = butLeftTop.Top
                butRight.Top = (butRightBottom.Top - butRightTop.Top) / 2 + butRightTop.Top
                butLeft.Top = butRight.Top
                butCenter.Top = butLeft.Top
            End If
            Me.Scaling()
        End If
    End Sub

    Private Sub butLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butLeft.MouseDown
        butLeft.Tag = "1"
    End Sub

    Private Sub butLeft_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butLeft.MouseUp
        butLeft.Tag = "0"
        StopScaling()
    End Sub

    ''' <summary>
    ''' The left edge handle changes only the left position and the width. Its limits match the
    ''' top-left corner's horizontal rule.
    ''' </summary>
    Private Sub butLeft_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butLeft.MouseMove
        If butLeft.Tag = "1" Then
            UpdateCoords()
            Dim newX As Integer
            'set value of X
            newX = PointToClient(MousePosition).X - butRightBottom.Width / 2

            ''set value of x
            If newX >= 0 And newX < (butRightTop.Left - butRightTop.Width / 2) Then
                butLeftTop.Left = newX
                butLeft.Left = butLeftTop.Left
                butLeftBottom.Left = butLeftTop.Left
                butCenterBottom.Left = (butRightBottom.Left - butLeftBottom.Left) / 2 + butLeftBottom.Left
                butCenterTop.Left = butCenterBottom.Left
                butCenter.Left = butCenterTop.Left
            End If
            Me.Scaling()
        End If
    End Sub

    Private Sub butLeftBottom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butLeftBottom.MouseDown
        butLeftBottom.Tag = "1"
    End Sub

    Private Sub butLeftBottom_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butLeftBottom.MouseUp
        butLeftBottom.Tag = "0"
        StopScaling()
    End Sub

    ''' <summary>
    ''' The bottom-left corner combines the left edge's horizontal rule, except that newX must be
    ''' strictly above 0, with the bottom edge's vertical rule.
    ''' </summary>
    Private Sub butLeftBottom_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butLeftBottom.MouseMove
        If butLeftBottom.Tag = "1" Then
            UpdateCoords()
            Dim newY As Integer
            Dim newX As Integer
            'set value of X
            newX = PointToClient(MousePosition).X - butRightBottom.Width / 2
            newY = PointToClient(MousePosition).Y - butRightBottom.Height / 2

            ''set value of x
            If newX > 0 And newX < (butRightTop.Left - butRightTop.Width / 2) Then
                butLeftTop.Left = newX
                butLeft.Left = butLeftTop.Left
                butLeftBottom.Left = butLeftTop.Left
                butCenterBottom.Left = (butRightBottom.Left - butLeftBottom.Left) / 2 + butLeftBottom.Left
                butCenterTop.Left = butCenterBottom.Left
                butCenter.Left = butCenterTop.Left
            End If

            ''set value of y
            If newY > (butRightTop.Top + butRightTop.Height) Then
                butCenterBottom.Top = newY
                butRightBottom.Top = butCenterBottom.Top
                butLeftBottom.Top = butCenterBottom.Top
                butRight.Top = (butRightBottom.Top - butRightTop.Top) / 2 + butRightTop.Top
                butLeft.Top = butRight.Top
                butCenter.Top = butLeft.Top
            End If
            Me.Scaling()
        End If
    End Sub

    Private Sub butCenter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCenter.MouseDown
        butCenter.Tag = "1"
    End Sub

    Private Sub butCenter_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCenter.MouseUp
        butCenter.Tag = "0"
        StopScaling()
    End Sub

    ''' <summary>
    ''' The center handle moves the whole rectangle without resizing it, shifting every handle by
    ''' the same offset.
    ''' </summary>
    Private Sub butCenter_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCenter.MouseMove
        If butCenter.Tag = "1" Then
            UpdateCoords()
            Dim newY As Integer
            Dim newX As Integer
            Dim difX As Integer
            Dim difY As Integer
            'set value of X
            newX = PointToClient(MousePosition).X - butRightBottom.Width / 2
            newY = PointToClient(MousePosition).Y - butRightBottom.Height / 2
            ' difX and difY are how far the center handle must travel to reach the cursor,
            ' measured as old minus new. Example: the center at Left 74 and the cursor at X 64
            ' with 8-wide handles give newX 60 and difX 14, so every handle moves 14 pixels left.
            difX = butCenter.Left - newX
            difY = butCenter.Top - newY
            ' The move is allowed only if the top-left handle stays at or right of the control's
            ' left edge. Each axis is checked on its own, so the rectangle can slide vertically
            ' while a horizontal move is rejected.
            If (butLeftTop.Left - difX) >= 0 Then
                butLeftTop.Left -= difX
                butLeft.Left -= difX
                butLeftBottom.Left -= difX
                butRightTop.Left -= difX
                butRight.Left -= difX
                butRightBottom.Left -= difX
                butCenterTop.Left -= difX
                butCenterBottom.Left -= difX
                ' butCenter is left out of the shift above and is set straight to newX, which
                ' equals its old Left minus difX.
                butCenter.Left = newX
            End If
            If (butLeftTop.Top - difY) >= 0 Then
                butLeftTop.Top -= difY
                butLeft.Top -= difY
                butLeftBottom.Top -= difY
                butRightTop.Top -= difY
                butRight.Top -= difY
                butRightBottom.Top -= difY
                butCenterTop.Top -= difY
                butCenterBottom.Top -= difY
                butCenter.Top = newY
            End If
            Me.Scaling()
        End If
    End Sub

#End Region

End Class
