Option Strict On
Option Explicit On 

Partial Class frmUserInput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.

    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents txtOrgName As System.Windows.Forms.TextBox
    Friend WithEvents lblOrgName As System.Windows.Forms.Label
    Friend WithEvents lblOrgAddrs As System.Windows.Forms.Label
    Friend WithEvents lblOrgCity As System.Windows.Forms.Label
    Friend WithEvents txtOrgCity As System.Windows.Forms.TextBox
    Friend WithEvents lblOrgState As System.Windows.Forms.Label
    Friend WithEvents txtOrgState As System.Windows.Forms.TextBox
    Friend WithEvents txtOrgAddrs As System.Windows.Forms.TextBox
    Friend WithEvents lblOrgZip As System.Windows.Forms.Label
    Friend WithEvents txtOrgZip As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtOrgName = New System.Windows.Forms.TextBox
        Me.txtOrgAddrs = New System.Windows.Forms.TextBox
        Me.lblOrgName = New System.Windows.Forms.Label
        Me.lblOrgAddrs = New System.Windows.Forms.Label
        Me.btnShow = New System.Windows.Forms.Button
        Me.lblOrgCity = New System.Windows.Forms.Label
        Me.txtOrgCity = New System.Windows.Forms.TextBox
        Me.lblOrgState = New System.Windows.Forms.Label
        Me.txtOrgState = New System.Windows.Forms.TextBox
        Me.lblOrgZip = New System.Windows.Forms.Label
        Me.txtOrgZip = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtOrgName
        '
        Me.txtOrgName.Location = New System.Drawing.Point(94, 7)
        Me.txtOrgName.Name = "txtOrgName"
        Me.txtOrgName.Size = New System.Drawing.Size(196, 20)
        Me.txtOrgName.TabIndex = 2
        Me.txtOrgName.Text = ""
        '
        'txtOrgAddrs
        '
        Me.txtOrgAddrs.Location = New System.Drawing.Point(390, 7)
        Me.txtOrgAddrs.Name = "txtOrgAddrs"
        Me.txtOrgAddrs.Size = New System.Drawing.Size(196, 20)
        Me.txtOrgAddrs.TabIndex = 3
        Me.txtOrgAddrs.Text = ""
        '
        'lblOrgName
        '
        Me.lblOrgName.Location = New System.Drawing.Point(14, 7)
        Me.lblOrgName.Name = "lblOrgName"
        Me.lblOrgName.Size = New System.Drawing.Size(72, 23)
        Me.lblOrgName.TabIndex = 3
        Me.lblOrgName.Text = "Org. Name"
        '
        'lblOrgAddrs
        '
        Me.lblOrgAddrs.Location = New System.Drawing.Point(302, 7)
        Me.lblOrgAddrs.Name = "lblOrgAddrs"
        Me.lblOrgAddrs.Size = New System.Drawing.Size(72, 23)
        Me.lblOrgAddrs.TabIndex = 4
        Me.lblOrgAddrs.Text = "Org. Address"
        '
        'btnShow
        '
        Me.btnShow.Location = New System.Drawing.Point(224, 119)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(152, 40)
        Me.btnShow.TabIndex = 7
        Me.btnShow.Text = "Save Info."
        '
        'lblOrgCity
        '
        Me.lblOrgCity.Location = New System.Drawing.Point(14, 47)
        Me.lblOrgCity.Name = "lblOrgCity"
        Me.lblOrgCity.Size = New System.Drawing.Size(72, 23)
        Me.lblOrgCity.TabIndex = 8
        Me.lblOrgCity.Text = "Org. City"
        '
        'txtOrgCity
        '
        Me.txtOrgCity.Location = New System.Drawing.Point(94, 47)
        Me.txtOrgCity.Name = "txtOrgCity"
        Me.txtOrgCity.Size = New System.Drawing.Size(196, 20)
        Me.txtOrgCity.TabIndex = 4
        Me.txtOrgCity.Text = ""
        '
        'lblOrgState
        '
        Me.lblOrgState.Location = New System.Drawing.Point(302, 47)
        Me.lblOrgState.Name = "lblOrgState"
        Me.lblOrgState.Size = New System.Drawing.Size(72, 23)
        Me.lblOrgState.TabIndex = 10
        Me.lblOrgState.Text = "Org. State"
        '
        'txtOrgState
        '
        Me.txtOrgState.Location = New System.Drawing.Point(390, 47)
        Me.txtOrgState.Name = "txtOrgState"
        Me.txtOrgState.Size = New System.Drawing.Size(196, 20)
        Me.txtOrgState.TabIndex = 5
        Me.txtOrgState.Text = ""
        '
        'lblOrgZip
        '
        Me.lblOrgZip.Location = New System.Drawing.Point(162, 87)
        Me.lblOrgZip.Name = "lblOrgZip"
        Me.lblOrgZip.Size = New System.Drawing.Size(72, 23)
        Me.lblOrgZip.TabIndex = 12
        Me.lblOrgZip.Text = "Org. Zip"
        '
        'txtOrgZip
        '
        Me.txtOrgZip.Location = New System.Drawing.Point(242, 87)
        Me.txtOrgZip.Name = "txtOrgZip"
        Me.txtOrgZip.Size = New System.Drawing.Size(196, 20)
        Me.txtOrgZip.TabIndex = 6
        Me.txtOrgZip.Text = ""
        '
        'frmUserInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(600, 167)
        Me.Controls.Add(Me.lblOrgZip)
        Me.Controls.Add(Me.txtOrgZip)
        Me.Controls.Add(Me.lblOrgState)
        Me.Controls.Add(Me.txtOrgState)
        Me.Controls.Add(Me.lblOrgCity)
        Me.Controls.Add(Me.txtOrgCity)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.lblOrgAddrs)
        Me.Controls.Add(Me.lblOrgName)
        Me.Controls.Add(Me.txtOrgAddrs)
        Me.Controls.Add(Me.txtOrgName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserInput"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Organization Information"
        Me.ResumeLayout(False)

    End Sub

End Class
