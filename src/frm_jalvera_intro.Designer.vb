<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_jalvera_intro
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
        Me.lbl_Shareware = New System.Windows.Forms.Label()
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_Copyright = New System.Windows.Forms.Label()
        Me.lbl_Kunde = New System.Windows.Forms.Label()
        Me.lbl_RegInfo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_Shareware
        '
        Me.lbl_Shareware.AutoSize = True
        Me.lbl_Shareware.BackColor = System.Drawing.Color.Black
        Me.lbl_Shareware.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Shareware.ForeColor = System.Drawing.Color.Firebrick
        Me.lbl_Shareware.Location = New System.Drawing.Point(22, 156)
        Me.lbl_Shareware.Name = "lbl_Shareware"
        Me.lbl_Shareware.Size = New System.Drawing.Size(243, 16)
        Me.lbl_Shareware.TabIndex = 19
        Me.lbl_Shareware.Text = "_unregistrierte Shareware-Version"
        '
        'lbl_Version
        '
        Me.lbl_Version.AutoSize = True
        Me.lbl_Version.BackColor = System.Drawing.Color.Black
        Me.lbl_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Version.ForeColor = System.Drawing.Color.SkyBlue
        Me.lbl_Version.Location = New System.Drawing.Point(300, 176)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(66, 13)
        Me.lbl_Version.TabIndex = 18
        Me.lbl_Version.Text = "_Version 2.0"
        '
        'Timer1
        '
        '
        'lbl_Copyright
        '
        Me.lbl_Copyright.AutoSize = True
        Me.lbl_Copyright.BackColor = System.Drawing.Color.Black
        Me.lbl_Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Copyright.ForeColor = System.Drawing.Color.SkyBlue
        Me.lbl_Copyright.Location = New System.Drawing.Point(22, 176)
        Me.lbl_Copyright.Name = "lbl_Copyright"
        Me.lbl_Copyright.Size = New System.Drawing.Size(199, 13)
        Me.lbl_Copyright.TabIndex = 17
        Me.lbl_Copyright.Text = "_Copyright © 2005-2015 by Jan Muster"
        '
        'lbl_Kunde
        '
        Me.lbl_Kunde.AutoSize = True
        Me.lbl_Kunde.BackColor = System.Drawing.Color.Black
        Me.lbl_Kunde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Kunde.ForeColor = System.Drawing.Color.SkyBlue
        Me.lbl_Kunde.Location = New System.Drawing.Point(22, 159)
        Me.lbl_Kunde.Name = "lbl_Kunde"
        Me.lbl_Kunde.Size = New System.Drawing.Size(124, 13)
        Me.lbl_Kunde.TabIndex = 16
        Me.lbl_Kunde.Text = "Vorname, Nachname"
        '
        'lbl_RegInfo
        '
        Me.lbl_RegInfo.AutoSize = True
        Me.lbl_RegInfo.BackColor = System.Drawing.Color.Black
        Me.lbl_RegInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_RegInfo.ForeColor = System.Drawing.Color.SkyBlue
        Me.lbl_RegInfo.Location = New System.Drawing.Point(22, 142)
        Me.lbl_RegInfo.Name = "lbl_RegInfo"
        Me.lbl_RegInfo.Size = New System.Drawing.Size(159, 13)
        Me.lbl_RegInfo.TabIndex = 15
        Me.lbl_RegInfo.Text = "_Dieses Produkt ist lizenziert für:"
        '
        'frm_jalvera_intro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.intro_jalvera
        Me.ClientSize = New System.Drawing.Size(380, 210)
        Me.Controls.Add(Me.lbl_Shareware)
        Me.Controls.Add(Me.lbl_Version)
        Me.Controls.Add(Me.lbl_Copyright)
        Me.Controls.Add(Me.lbl_Kunde)
        Me.Controls.Add(Me.lbl_RegInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_jalvera_intro"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_jalvera_intro"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Shareware As System.Windows.Forms.Label
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbl_Copyright As System.Windows.Forms.Label
    Friend WithEvents lbl_Kunde As System.Windows.Forms.Label
    Friend WithEvents lbl_RegInfo As System.Windows.Forms.Label
End Class
