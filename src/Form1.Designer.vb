<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button_calcul = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox_res1 = New System.Windows.Forms.TextBox()
        Me.TextBox_res2 = New System.Windows.Forms.TextBox()
        Me.TextBox_nbdef = New System.Windows.Forms.TextBox()
        Me.TextBox_resdef = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox_TE = New System.Windows.Forms.TextBox()
        Me.TextBox_dE = New System.Windows.Forms.TextBox()
        Me.TextBox_TL = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_calcul
        '
        Me.Button_calcul.FlatAppearance.BorderSize = 2
        Me.Button_calcul.Location = New System.Drawing.Point(496, 181)
        Me.Button_calcul.Name = "Button_calcul"
        Me.Button_calcul.Size = New System.Drawing.Size(122, 30)
        Me.Button_calcul.TabIndex = 10
        Me.Button_calcul.Text = "Lancer le calcul"
        Me.Button_calcul.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Schoolbook", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(46, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(681, 25)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "A partir de l'analyse d'un échantillon, que peut-on dire d'un lot ?"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(256, 18)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "nb moyen défauts attendus dans le lot"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(94, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(198, 18)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "intervalle de confiance à 95%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(264, 18)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "nombre de défauts redoutés dans le lot"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(36, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(250, 18)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "proba supérieur ou égal à ce nombre"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Schoolbook", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(96, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(564, 25)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Quel est le risque d'accepter à tort, de refuser à tort ?"
        '
        'Button2
        '
        Me.Button2.FlatAppearance.BorderSize = 2
        Me.Button2.Location = New System.Drawing.Point(496, 288)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(122, 30)
        Me.Button2.TabIndex = 45
        Me.Button2.Text = "Mode d'emploi"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox_res1
        '
        Me.TextBox_res1.Location = New System.Drawing.Point(326, 306)
        Me.TextBox_res1.Name = "TextBox_res1"
        Me.TextBox_res1.Size = New System.Drawing.Size(147, 24)
        Me.TextBox_res1.TabIndex = 35
        '
        'TextBox_res2
        '
        Me.TextBox_res2.Location = New System.Drawing.Point(326, 348)
        Me.TextBox_res2.Name = "TextBox_res2"
        Me.TextBox_res2.Size = New System.Drawing.Size(147, 24)
        Me.TextBox_res2.TabIndex = 37
        '
        'TextBox_nbdef
        '
        Me.TextBox_nbdef.Location = New System.Drawing.Point(326, 428)
        Me.TextBox_nbdef.Name = "TextBox_nbdef"
        Me.TextBox_nbdef.Size = New System.Drawing.Size(147, 24)
        Me.TextBox_nbdef.TabIndex = 39
        '
        'TextBox_resdef
        '
        Me.TextBox_resdef.Location = New System.Drawing.Point(326, 468)
        Me.TextBox_resdef.Name = "TextBox_resdef"
        Me.TextBox_resdef.Size = New System.Drawing.Size(147, 24)
        Me.TextBox_resdef.TabIndex = 41
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 105)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(292, 155)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Données"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(176, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 18)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Taille échantillon"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(42, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(250, 18)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Nombre de défauts dans l'échantillon"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(210, 113)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 18)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Taille du lot"
        '
        'TextBox_TE
        '
        Me.TextBox_TE.Location = New System.Drawing.Point(326, 133)
        Me.TextBox_TE.Name = "TextBox_TE"
        Me.TextBox_TE.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_TE.TabIndex = 26
        '
        'TextBox_dE
        '
        Me.TextBox_dE.Location = New System.Drawing.Point(326, 175)
        Me.TextBox_dE.Name = "TextBox_dE"
        Me.TextBox_dE.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_dE.TabIndex = 30
        '
        'TextBox_TL
        '
        Me.TextBox_TL.Location = New System.Drawing.Point(326, 217)
        Me.TextBox_TL.Name = "TextBox_TL"
        Me.TextBox_TL.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_TL.TabIndex = 32
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 281)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(292, 100)
        Me.GroupBox3.TabIndex = 46
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Résultats"
        '
        'Button3
        '
        Me.Button3.FlatAppearance.BorderSize = 2
        Me.Button3.Location = New System.Drawing.Point(496, 340)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(122, 30)
        Me.Button3.TabIndex = 47
        Me.Button3.Text = "Clear"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 402)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(292, 100)
        Me.GroupBox4.TabIndex = 47
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Compléments"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 521)
        Me.Controls.Add(Me.TextBox_TE)
        Me.Controls.Add(Me.TextBox_TL)
        Me.Controls.Add(Me.TextBox_dE)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBox_resdef)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox_nbdef)
        Me.Controls.Add(Me.TextBox_res2)
        Me.Controls.Add(Me.TextBox_res1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button_calcul)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "WELVOMEX - EvalRisk_2021"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_calcul As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox_res1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_res2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_nbdef As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_resdef As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_TE As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox_dE As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_TL As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox

End Class
