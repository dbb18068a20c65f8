Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Meldung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Meldung))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Abbruch = New System.Windows.Forms.Button()
        Me.Ja = New System.Windows.Forms.Button()
        Me.Nein = New System.Windows.Forms.Button()
        Me.AnzeigeText = New System.Windows.Forms.Label()
        Me.AnzeigeBild = New System.Windows.Forms.PictureBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.AnzeigeBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Abbruch)
        Me.Panel1.Controls.Add(Me.Ja)
        Me.Panel1.Controls.Add(Me.Nein)
        Me.Panel1.Controls.Add(Me.AnzeigeText)
        Me.Panel1.Controls.Add(Me.AnzeigeBild)
        Me.Panel1.Controls.Add(Me.OK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(392, 130)
        Me.Panel1.TabIndex = 0
        '
        'Abbruch
        '
        Me.Abbruch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Abbruch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Abbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Abbruch.Location = New System.Drawing.Point(148, 102)
        Me.Abbruch.Name = "Abbruch"
        Me.Abbruch.Size = New System.Drawing.Size(80, 23)
        Me.Abbruch.TabIndex = 5
        Me.Abbruch.Text = "Abbruch"
        Me.Abbruch.UseVisualStyleBackColor = True
        Me.Abbruch.Visible = False
        '
        'Ja
        '
        Me.Ja.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ja.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ja.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Ja.Location = New System.Drawing.Point(228, 102)
        Me.Ja.Name = "Ja"
        Me.Ja.Size = New System.Drawing.Size(80, 23)
        Me.Ja.TabIndex = 4
        Me.Ja.Text = "Ja"
        Me.Ja.UseVisualStyleBackColor = True
        Me.Ja.Visible = False
        '
        'Nein
        '
        Me.Nein.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Nein.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Nein.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Nein.Location = New System.Drawing.Point(309, 102)
        Me.Nein.Name = "Nein"
        Me.Nein.Size = New System.Drawing.Size(80, 23)
        Me.Nein.TabIndex = 3
        Me.Nein.Text = "Nein"
        Me.Nein.UseVisualStyleBackColor = True
        Me.Nein.Visible = False
        '
        'AnzeigeText
        '
        Me.AnzeigeText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnzeigeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnzeigeText.Location = New System.Drawing.Point(49, 6)
        Me.AnzeigeText.Name = "AnzeigeText"
        Me.AnzeigeText.Size = New System.Drawing.Size(340, 93)
        Me.AnzeigeText.TabIndex = 2
        Me.AnzeigeText.Text = "AnzeigeText"
        Me.AnzeigeText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AnzeigeBild
        '
        Me.AnzeigeBild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.AnzeigeBild.Location = New System.Drawing.Point(3, 6)
        Me.AnzeigeBild.Name = "AnzeigeBild"
        Me.AnzeigeBild.Size = New System.Drawing.Size(40, 40)
        Me.AnzeigeBild.TabIndex = 1
        Me.AnzeigeBild.TabStop = False
        '
        'OK
        '
        Me.OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OK.Location = New System.Drawing.Point(314, 102)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(75, 23)
        Me.OK.TabIndex = 0
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        Me.OK.Visible = False
        '
        'Meldung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.CancelButton = Me.OK
        Me.ClientSize = New System.Drawing.Size(394, 132)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Meldung"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Meldung"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        CType(Me.AnzeigeBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents AnzeigeText As Label
    Friend WithEvents AnzeigeBild As PictureBox
    Friend WithEvents OK As Button
    Friend WithEvents Ja As Button
    Friend WithEvents Nein As Button
    Friend WithEvents Abbruch As Button
End Class
End Namespace
