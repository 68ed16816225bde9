Imports QUATAVO.My

''' <summary>
''' Plays Master through its own KeyDown event. Dialogs that the game opens modally are closed
''' from a Windows Forms Timer, which ticks inside their message loop.
''' </summary>
Public Class MasterTests

    ''' <summary>Master as a test drives it: OnKeyDown raises KeyDown, which Master_KeyDown handles.</summary>
    Private Class PlayedMaster
        Inherits Master
        ''' <summary>
        ''' Press is synchronous: when it returns, the KeyDown handler has finished, so a test can
        ''' assert right after it. If the handler opens a modal dialog, Press returns only after
        ''' that dialog is closed.
        ''' </summary>
        Sub Press(ByVal key As Keys)
            OnKeyDown(New KeyEventArgs(key))
        End Sub
    End Class

    Private Function StartGame() As PlayedMaster
        Dim game As New PlayedMaster()
        ' The form is shown so that it is visible with its controls created, as in play; each test
        ' gets its own instance.
        game.Show()
        Return game
    End Function

    ''' <summary>Calls onOpen with each other form that is shown modally, then closes it.</summary>
    Private Function CloseDialogs(ByVal game As Form, ByVal onOpen As Action(Of Form)) As Timer
        ' Ticks run only while a message loop pumps, such as the loop inside a modal dialog that
        ' Press is blocked on. With no dialog open, a tick finds nothing to close.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        If open IsNot game AndAlso open.Visible AndAlso open.Modal Then
                                            onOpen(open)
                                            open.Close()
                                            ' Closing a form changes Application.OpenForms during
                                            ' its enumeration, so each tick handles at most one
                                            ' dialog.
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        ' The caller disposes the returned timer, which stops further ticks.
        Return closer
    End Function

    ''' <summary>My.Resources reads a new Bitmap on each call, so pictures are compared by their pixels.</summary>
    Private Function Pixels(ByVal picture As Image) As Byte()
        ' Both sides are encoded to PNG in the same way, so equal byte arrays mean equal images.
        Using png As New IO.MemoryStream()
            picture.Save(png, Imaging.ImageFormat.Png)
            Return png.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub StartShowsTheLayoutAndPicturesFromTheResources()
        ' This test uses the My default instance instead of StartGame. The expected values come
        ' from the designer resources of Master, not from numbers written here.
        Dim game As Master = MyProject.Forms.Master
        Dim layout As New System.ComponentModel.ComponentResourceManager(GetType(Master))
        game.Show()

        Assert.Equal(layout.GetObject("$this.ClientSize"), game.ClientSize)
        Assert.Equal(layout.GetString("$this.Text"), game.Text)
        ' Resource keys are built from each control's Name, so each Name must match its designer
        ' name.
        For Each part As Control In New Control() {game.CharPlayer, game.hitboxtop, game.hitbox_lft, game.hitbox_down, game.hitbox_rght, game.Powerup, game.Level_lbl, game.Enemy1_pb}
            Assert.Equal(layout.GetObject(part.Name & ".Location"), part.Location)
            Assert.Equal(layout.GetObject(part.Name & ".Size"), part.Size)
        Next
        Assert.Equal(Pixels(Resources.CharLv01), Pixels(game.CharPlayer.Image))
        Assert.Equal(Pixels(Resources.map001), Pixels(game.BackgroundImage))
        Assert.Equal(Pixels(Resources.Eny1_01), Pixels(game.Enemy1_pb.Image))
        Assert.NotNull(game.Powerup.Image)
        game.Close()
    End Sub

    <Fact>
    Public Sub ArrowKeysMoveTheCharacterThirtyPixels()
        Dim game = StartGame()
        Dim steps As New Dictionary(Of Keys, Size) From {
            {Keys.Left, New Size(-30, 0)}, {Keys.Right, New Size(30, 0)},
            {Keys.Up, New Size(0, -30)}, {Keys.Down, New Size(0, 30)}}
        ' Each step is measured from the position just before it, so the order of the keys does
        ' not matter.
        For Each [step] In steps
            Dim before = game.CharPlayer.Location
            game.Press([step].Key)
            Assert.Equal(before + [step].Value, game.CharPlayer.Location)
        Next
        game.Close()
    End Sub

    <Fact>
    Public Sub WallsBlockOnlyMovesTowardThemFromTheSpotBeforeTheMove()
        Dim game = StartGame()
        Dim c = game.CharPlayer
        ' Each wall, a spot just clear of it, the key toward it and the step back.
        Dim walls = {
            Tuple.Create(game.hitboxtop, New Point(90, game.hitboxtop.Bottom), Keys.Up, Keys.Down),
            Tuple.Create(game.hitbox_lft, New Point(game.hitbox_lft.Right, 210), Keys.Left, Keys.Right),
            Tuple.Create(game.hitbox_down, New Point(90, game.hitbox_down.Top - c.Height), Keys.Down, Keys.Up),
            Tuple.Create(game.hitbox_rght, New Point(game.hitbox_rght.Left - c.Width, 210), Keys.Right, Keys.Left)}
        ' For the top wall, the character's Top starts at hitboxtop.Bottom. Up moves it 30 pixels
        ' into the wall, a second Up leaves it there, and Down returns it to hitboxtop.Bottom.
        For Each wall In walls
            c.Location = wall.Item2
            game.Press(wall.Item3)
            Dim inWall = c.Location
            Assert.NotEqual(wall.Item2, inWall)
            Assert.True(c.Bounds.IntersectsWith(wall.Item1.Bounds))
            game.Press(wall.Item3)
            Assert.Equal(inWall, c.Location)
            game.Press(wall.Item4)
            Assert.Equal(wall.Item2, c.Location)
        Next
        game.Close()
    End Sub

    <Fact>
    Public Sub PowerupRaisesTheLevelAndChangesTheCharacter()
        Dim game = StartGame()
        ' The picture for level n is at index n-1. Levels 7 and 8 both expect CharLv07, and levels
        ' 9 to 11 all expect CharLv08.
        Dim pictures = {Resources.CharLv01, Resources.CharLv02, Resources.CharLv03, Resources.CharLv04, Resources.CharLv05,
                        Resources.CharLv06, Resources.CharLv07, Resources.CharLv07, Resources.CharLv08, Resources.CharLv08, Resources.CharLv08}
        ' A move with no pickup leaves the label at "0".
        game.Press(Keys.Right)
        Assert.Equal("0", game.Level_lbl.Text)
        For level = 1 To 11
            game.Powerup.Location = game.CharPlayer.Location
            ' Alternating Right and Left moves the character back and forth between two spots
            ' instead of drifting toward a wall.
            game.Press(If(level Mod 2 = 0, Keys.Left, Keys.Right))
            Assert.Equal(level.ToString(), game.Level_lbl.Text)
            Assert.Equal(Pixels(pictures(level - 1)), Pixels(game.CharPlayer.Image))
            ' After each pickup the power-up must lie wholly inside the client area.
            Assert.True(game.ClientRectangle.Contains(game.Powerup.Bounds))
        Next
        game.Close()
    End Sub

    <Fact>
    Public Sub TwelfthPickupEndsTheGameOnceTheMessageIsDismissed()
        Dim game = StartGame()
        Dim messages As New List(Of Boolean)
        ' Each dialog records whether the game was already disposed when the dialog appeared.
        Dim closer = CloseDialogs(game, Sub(message) messages.Add(game.IsDisposed))
        For level = 1 To 12
            game.Powerup.Location = game.CharPlayer.Location
            game.Press(If(level Mod 2 = 0, Keys.Left, Keys.Right))
            ' Levels 1 to 11 open no dialog. The twelfth pickup opens exactly one, and Press
            ' returns only after the timer closes it.
            Assert.Equal(If(level < 12, 0, 1), messages.Count)
        Next
        closer.Dispose()
        Assert.False(messages(0))
        Assert.True(game.IsDisposed)
    End Sub

    <Fact>
    Public Sub EnemyOpensTheDeathSceneModallyOnEachContact()
        Dim game = StartGame()
        Dim scenes As New List(Of Boolean)
        ' A scene counts as true only if it is the default Enemy1_death instance, shows
        ' Resources.ani, and the game is disabled while the scene is open.
        Dim closer = CloseDialogs(game, Sub(scene) scenes.Add(scene Is MyProject.Forms.Enemy1_death AndAlso
            Pixels(MyProject.Forms.Enemy1_death.PictureBox1.Image).SequenceEqual(Pixels(Resources.ani)) AndAlso Not game.Enabled))
        game.CharPlayer.Location = game.Enemy1_pb.Location
        game.Press(Keys.Left)
        Assert.Equal({True}, scenes)
        ' After the scene closes, the game must accept input again.
        Assert.True(game.Enabled)
        ' The test expects this Right press to open no scene, while the following Up press opens a
        ' second one.
        game.Press(Keys.Right)
        Assert.Equal({True}, scenes)
        game.Press(Keys.Up)
        Assert.Equal({True, True}, scenes)
        ' The timer is disposed before the game closes, so no further ticks look for dialogs.
        closer.Dispose()
        game.Close()
    End Sub
End Class
