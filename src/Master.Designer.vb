<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Master
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Master))
        Me.CharPlayer = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.hitboxtop = New System.Windows.Forms.PictureBox()
        Me.hitbox_lft = New System.Windows.Forms.PictureBox()
        Me.hitbox_down = New System.Windows.Forms.PictureBox()
        Me.hitbox_rght = New System.Windows.Forms.PictureBox()
        Me.Powerup = New System.Windows.Forms.PictureBox()
        Me.Level_lbl = New System.Windows.Forms.Label()
        Me.Enemy1_pb = New System.Windows.Forms.PictureBox()
        CType(Me.CharPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hitboxtop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hitbox_lft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hitbox_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hitbox_rght, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Powerup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Enemy1_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CharPlayer
        '
        resources.ApplyResources(Me.CharPlayer, "CharPlayer")
        Me.CharPlayer.BackColor = System.Drawing.Color.Transparent
        Me.CharPlayer.Image = Global.QUATAVO.My.Resources.Resources.CharLv01
        Me.CharPlayer.Name = "CharPlayer"
        Me.CharPlayer.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'hitboxtop
        '
        resources.ApplyResources(Me.hitboxtop, "hitboxtop")
        Me.hitboxtop.BackColor = System.Drawing.Color.Transparent
        Me.hitboxtop.Name = "hitboxtop"
        Me.hitboxtop.TabStop = False
        '
        'hitbox_lft
        '
        resources.ApplyResources(Me.hitbox_lft, "hitbox_lft")
        Me.hitbox_lft.BackColor = System.Drawing.Color.Transparent
        Me.hitbox_lft.Name = "hitbox_lft"
        Me.hitbox_lft.TabStop = False
        '
        'hitbox_down
        '
        resources.ApplyResources(Me.hitbox_down, "hitbox_down")
        Me.hitbox_down.BackColor = System.Drawing.Color.Transparent
        Me.hitbox_down.Name = "hitbox_down"
        Me.hitbox_down.TabStop = False
        '
        'hitbox_rght
        '
        resources.ApplyResources(Me.hitbox_rght, "hitbox_rght")
        Me.hitbox_rght.BackColor = System.Drawing.Color.Transparent
        Me.hitbox_rght.Name = "hitbox_rght"
        Me.hitbox_rght.TabStop = False
        '
        'Powerup
        '
        resources.ApplyResources(Me.Powerup, "Powerup")
        Me.Powerup.BackColor = System.Drawing.Color.Transparent
        Me.Powerup.Name = "Powerup"
        Me.Powerup.TabStop = False
        '
        'Level_lbl
        '
        resources.ApplyResources(Me.Level_lbl, "Level_lbl")
        Me.Level_lbl.ForeColor = System.Drawing.Color.LimeGreen
        Me.Level_lbl.Name = "Level_lbl"
        '
        'Enemy1_pb
        '
        resources.ApplyResources(Me.Enemy1_pb, "Enemy1_pb")
        Me.Enemy1_pb.BackColor = System.Drawing.Color.Transparent
        Me.Enemy1_pb.Image = Global.QUATAVO.My.Resources.Resources.Eny1_01
        Me.Enemy1_pb.Name = "Enemy1_pb"
        Me.Enemy1_pb.TabStop = False
        '
        'Master
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.QUATAVO.My.Resources.Resources.map001
        Me.ControlBox = False
        Me.Controls.Add(Me.Enemy1_pb)
        Me.Controls.Add(Me.Level_lbl)
        Me.Controls.Add(Me.Powerup)
        Me.Controls.Add(Me.hitbox_rght)
        Me.Controls.Add(Me.hitbox_lft)
        Me.Controls.Add(Me.hitbox_down)
        Me.Controls.Add(Me.hitboxtop)
        Me.Controls.Add(Me.CharPlayer)
        Me.Name = "Master"
        CType(Me.CharPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hitboxtop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hitbox_lft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hitbox_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hitbox_rght, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Powerup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Enemy1_pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CharPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents hitboxtop As System.Windows.Forms.PictureBox
    Friend WithEvents hitbox_lft As System.Windows.Forms.PictureBox
    Friend WithEvents hitbox_down As System.Windows.Forms.PictureBox
    Friend WithEvents hitbox_rght As System.Windows.Forms.PictureBox
    Friend WithEvents Powerup As System.Windows.Forms.PictureBox
    Friend WithEvents Level_lbl As System.Windows.Forms.Label
    Friend WithEvents Enemy1_pb As System.Windows.Forms.PictureBox
End Class
