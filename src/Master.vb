' Runs an arrow-key game on one form. Each arrow press steps the player picture box by speed
' pixels unless it touches that side's wall box, then checks whether the player touches the
' power-up or the enemy. Touching the power-up moves it to a random spot and raises the level,
' which swaps the player image, sets weaponunlock, updates Level_lbl and ends the game at level
' 12. Touching the enemy opens Enemy1_death modally. All checks within one key press use positions
' taken before the step.
Imports System.Math
Public Class Master
    ''' <summary>
    ''' Pixels moved per arrow press; at X=100, a Left press moves the player to X=70.
    ''' </summary>
    Dim speed As Integer = 30
    ''' <summary>
    ''' Current level; it starts at 0, so the first power-up brings it to 1.
    ''' </summary>
    Dim charlvl As Integer
    ''' <summary>
    ''' Set to 1 from level 6 onward and to 0 below that.
    ''' </summary>
    Dim weaponunlock As Integer
    ''' <summary>
    ''' Enemy1_move_script moves the enemy only while this equals 1.
    ''' </summary>
    Dim movement As Integer = 0
    Private Sub Master_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' These rectangles are snapshots of each control's bounds taken before any move, so the
        ' wall, power-up and enemy tests below all see the pre-step position.
        Dim rec1_player As New Rectangle
        rec1_player.Location = CharPlayer.Location
        rec1_player.Size = CharPlayer.Size

        Dim hitbox_top As New Rectangle
        hitbox_top.Location = hitboxtop.Location
        hitbox_top.Size = hitboxtop.Size

        Dim hitbox_left As New Rectangle
        hitbox_left.Location = hitbox_lft.Location
        hitbox_left.Size = hitbox_lft.Size

        Dim hitbox_right As New Rectangle
        hitbox_right.Location = hitbox_rght.Location
        hitbox_right.Size = hitbox_rght.Size

        Dim hitbox_down As New Rectangle
        hitbox_down.Location = Me.hitbox_down.Location
        hitbox_down.Size = Me.hitbox_down.Size

        Dim powerup_target As New Rectangle
        powerup_target.Location = Powerup.Location
        powerup_target.Size = Powerup.Size

        Dim enemy1_target As New Rectangle
        enemy1_target.Location = Enemy1_pb.Location
        enemy1_target.Size = Enemy1_pb.Size


        If e.KeyCode = Keys.Left Then
            Dim change As New Point(CharPlayer.Location.X - speed, CharPlayer.Location.Y)

            ' A wall stops the step only once the player already overlaps its box; otherwise the
            ' player moves the full speed, even into the box.
            If rec1_player.IntersectsWith(hitbox_left) Then

            Else
                CharPlayer.Location = change


            End If

            ' The power-up and enemy tests run whether or not the step was blocked.
            If rec1_player.IntersectsWith(powerup_target) Then
                PowerupSpawn_script()
            End If
            If rec1_player.IntersectsWith(enemy1_target) Then
                Enemy1_combat_script()

            End If


        End If

        If e.KeyCode = Keys.Right Then
            Dim change As New Point(CharPlayer.Location.X + speed, CharPlayer.Location.Y)

            If rec1_player.IntersectsWith(hitbox_right) Then

            Else
                CharPlayer.Location = change
            End If
            If rec1_player.IntersectsWith(powerup_target) Then
                PowerupSpawn_script()
            End If
            If rec1_player.IntersectsWith(enemy1_target) Then
                Enemy1_combat_script()

            End If

        End If
        If e.KeyCode = Keys.Up Then
            Dim change As New Point(CharPlayer.Location.X, CharPlayer.Location.Y - speed)
            If rec1_player.IntersectsWith(hitbox_top) Then

            Else
                CharPlayer.Location = change
            End If
            If rec1_player.IntersectsWith(powerup_target) Then
                PowerupSpawn_script()
            End If
            If rec1_player.IntersectsWith(enemy1_target) Then
                Enemy1_combat_script()

            End If

        End If
        If e.KeyCode = Keys.Down Then
            Dim change As New Point(CharPlayer.Location.X, CharPlayer.Location.Y + speed)
            If rec1_player.IntersectsWith(hitbox_down) Then

            Else
                CharPlayer.Location = change
            End If
            If rec1_player.IntersectsWith(powerup_target) Then
                PowerupSpawn_script()
            End If
            If rec1_player.IntersectsWith(enemy1_target) Then
                Enemy1_combat_script()

            End If
        End If


    End Sub
    Sub PowerupSpawn_script()
        ' pwr_y is seeded from pwr_x, so the two generators give different sequences even when
        ' created in the same instant.
        Dim pwr_x As New Random
        Dim pwr_y As New Random(pwr_x.Next())
        ' Next(max) returns 0 to max-1, keeping the power-up fully inside the client area; an
        ' 800-wide area and a 32-wide power-up give X from 0 to 767.
        Powerup.Location = New Point(pwr_x.Next(ClientRectangle.Width - Powerup.Width), pwr_y.Next(ClientRectangle.Height - Powerup.Height))
        charlvlup_script()
    End Sub
    Sub Enemy1_move_script()
        Dim eny1_x As New Random
        Dim eny1_y As New Random
        If movement = 1 Then
            Enemy1_pb.Location = New Point(eny1_x.Next(-2), eny1_y.Next(-2))
        End If

    End Sub
    Sub Enemy1_combat_script()
        ' ShowDialog blocks this key handler until the dialog returns, and only then is Close
        ' called.
        Enemy1_death.ShowDialog()
        Enemy1_death.Close()
    End Sub

    Sub charlvlup_script()
        charlvl = charlvl + 1

        If charlvl = 1 Then
            CharPlayer.Image = My.Resources.CharLv01
            weaponunlock = 0
        End If
        If charlvl = 2 Then
            CharPlayer.Image = My.Resources.CharLv02
            weaponunlock = 0
        End If
        If charlvl = 3 Then
            CharPlayer.Image = My.Resources.CharLv03
            weaponunlock = 0
        End If
        If charlvl = 4 Then
            CharPlayer.Image = My.Resources.CharLv04
            weaponunlock = 0
        End If
        If charlvl = 5 Then
            CharPlayer.Image = My.Resources.CharLv05
            weaponunlock = 0
        End If
        If charlvl = 6 Then
            CharPlayer.Image = My.Resources.CharLv06
            weaponunlock = 1

        End If
        If charlvl >= 7 Then
            CharPlayer.Image = My.Resources.CharLv07
            weaponunlock = 1

        End If
        If charlvl >= 9 Then
            CharPlayer.Image = My.Resources.CharLv08
            weaponunlock = 1

        End If
        ' Reaching level 12 shows a message and closes this form.
        If charlvl >= 12 Then

            MsgBox("YOUR DICK IS EXPLODED! GAME OVER!")
            Close()

        End If
        ' The Integer level is converted implicitly to the label's text.
        Level_lbl.Text = charlvl

    End Sub

End Class
