<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSystemSerialNumbers = New System.Windows.Forms.Label()
        Me.Los = New System.Windows.Forms.Label()
        Me.Tmacaddress = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lsp = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Seriennummer:"
        '
        'lblSystemSerialNumbers
        '
        Me.lblSystemSerialNumbers.AutoSize = True
        Me.lblSystemSerialNumbers.Font = New System.Drawing.Font("Consolas", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemSerialNumbers.ForeColor = System.Drawing.Color.Navy
        Me.lblSystemSerialNumbers.Location = New System.Drawing.Point(4, 23)
        Me.lblSystemSerialNumbers.Name = "lblSystemSerialNumbers"
        Me.lblSystemSerialNumbers.Size = New System.Drawing.Size(125, 37)
        Me.lblSystemSerialNumbers.TabIndex = 1
        Me.lblSystemSerialNumbers.Text = "Label2"
        '
        'Los
        '
        Me.Los.AutoSize = True
        Me.Los.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Los.ForeColor = System.Drawing.Color.Navy
        Me.Los.Location = New System.Drawing.Point(8, 75)
        Me.Los.Name = "Los"
        Me.Los.Size = New System.Drawing.Size(26, 15)
        Me.Los.TabIndex = 2
        Me.Los.Text = "OS"
        '
        'Tmacaddress
        '
        Me.Tmacaddress.AutoSize = True
        Me.Tmacaddress.Font = New System.Drawing.Font("Consolas", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tmacaddress.ForeColor = System.Drawing.Color.Navy
        Me.Tmacaddress.Location = New System.Drawing.Point(4, 130)
        Me.Tmacaddress.Name = "Tmacaddress"
        Me.Tmacaddress.Size = New System.Drawing.Size(71, 37)
        Me.Tmacaddress.TabIndex = 3
        Me.Tmacaddress.Text = "Mac"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Betriebssystem:"
        '
        'Lsp
        '
        Me.Lsp.AutoSize = True
        Me.Lsp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lsp.ForeColor = System.Drawing.Color.Navy
        Me.Lsp.Location = New System.Drawing.Point(8, 90)
        Me.Lsp.Name = "Lsp"
        Me.Lsp.Size = New System.Drawing.Size(89, 15)
        Me.Lsp.TabIndex = 5
        Me.Lsp.Text = "Service Pack"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "MAC-Adresse:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(346, 176)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lsp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tmacaddress)
        Me.Controls.Add(Me.Los)
        Me.Controls.Add(Me.lblSystemSerialNumbers)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Briveria Support Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents lblSystemSerialNumbers As Label
    Friend WithEvents Los As Label
    Friend WithEvents Tmacaddress As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Lsp As Label
    Friend WithEvents Label3 As Label
End Class
