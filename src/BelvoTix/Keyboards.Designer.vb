<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Keyboards
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Keyboards))
        Me.Panel_E = New System.Windows.Forms.Panel()
        Me.ERICommas = New System.Windows.Forms.Button()
        Me.ELICommas = New System.Windows.Forms.Button()
        Me.EÎ = New System.Windows.Forms.Button()
        Me.EÜ = New System.Windows.Forms.Button()
        Me.EÑ = New System.Windows.Forms.Button()
        Me.EÚ = New System.Windows.Forms.Button()
        Me.EÓ = New System.Windows.Forms.Button()
        Me.EÍ = New System.Windows.Forms.Button()
        Me.EÁ = New System.Windows.Forms.Button()
        Me.NQMark = New System.Windows.Forms.Button()
        Me.IQMark = New System.Windows.Forms.Button()
        Me.NExclamation = New System.Windows.Forms.Button()
        Me.IExclamation = New System.Windows.Forms.Button()
        Me.ERGuillemet = New System.Windows.Forms.Button()
        Me.EÉ = New System.Windows.Forms.Button()
        Me.ELGuillemet = New System.Windows.Forms.Button()
        Me.Panel_I = New System.Windows.Forms.Panel()
        Me.IÈ = New System.Windows.Forms.Button()
        Me.IÙ = New System.Windows.Forms.Button()
        Me.IRICommas = New System.Windows.Forms.Button()
        Me.ILICommas = New System.Windows.Forms.Button()
        Me.IÎ = New System.Windows.Forms.Button()
        Me.IÒ = New System.Windows.Forms.Button()
        Me.IÓ = New System.Windows.Forms.Button()
        Me.IÌ = New System.Windows.Forms.Button()
        Me.IÀ = New System.Windows.Forms.Button()
        Me.IRGuillemet = New System.Windows.Forms.Button()
        Me.IÉ = New System.Windows.Forms.Button()
        Me.ILGuillemet = New System.Windows.Forms.Button()
        Me.Panel_D = New System.Windows.Forms.Panel()
        Me.DLSIComma = New System.Windows.Forms.Button()
        Me.DSS = New System.Windows.Forms.Button()
        Me.DRICommas = New System.Windows.Forms.Button()
        Me.DLICommas = New System.Windows.Forms.Button()
        Me.DÄ = New System.Windows.Forms.Button()
        Me.DÜ = New System.Windows.Forms.Button()
        Me.DÖ = New System.Windows.Forms.Button()
        Me.DRSIComma = New System.Windows.Forms.Button()
        Me.DLSGuillemet = New System.Windows.Forms.Button()
        Me.DLGuillemet = New System.Windows.Forms.Button()
        Me.DRSGuillemet = New System.Windows.Forms.Button()
        Me.DRGuillemet = New System.Windows.Forms.Button()
        Me.Panel_F = New System.Windows.Forms.Panel()
        Me.FÜ = New System.Windows.Forms.Button()
        Me.FÛ = New System.Windows.Forms.Button()
        Me.FÙ = New System.Windows.Forms.Button()
        Me.FÔ = New System.Windows.Forms.Button()
        Me.FÏ = New System.Windows.Forms.Button()
        Me.FÎ = New System.Windows.Forms.Button()
        Me.FË = New System.Windows.Forms.Button()
        Me.FÊ = New System.Windows.Forms.Button()
        Me.FÈ = New System.Windows.Forms.Button()
        Me.FÉ = New System.Windows.Forms.Button()
        Me.FÇ = New System.Windows.Forms.Button()
        Me.FÂ = New System.Windows.Forms.Button()
        Me.FÀ = New System.Windows.Forms.Button()
        Me.FColon = New System.Windows.Forms.Button()
        Me.FSemicolon = New System.Windows.Forms.Button()
        Me.FQuestionMark = New System.Windows.Forms.Button()
        Me.FExclamationMark = New System.Windows.Forms.Button()
        Me.FRGuillemet = New System.Windows.Forms.Button()
        Me.FLGuillemet = New System.Windows.Forms.Button()
        Me.FCadratin = New System.Windows.Forms.Button()
        Me.Panel_E.SuspendLayout()
        Me.Panel_I.SuspendLayout()
        Me.Panel_D.SuspendLayout()
        Me.Panel_F.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_E
        '
        Me.Panel_E.BackColor = System.Drawing.Color.Teal
        Me.Panel_E.Controls.Add(Me.ERICommas)
        Me.Panel_E.Controls.Add(Me.ELICommas)
        Me.Panel_E.Controls.Add(Me.EÎ)
        Me.Panel_E.Controls.Add(Me.EÜ)
        Me.Panel_E.Controls.Add(Me.EÑ)
        Me.Panel_E.Controls.Add(Me.EÚ)
        Me.Panel_E.Controls.Add(Me.EÓ)
        Me.Panel_E.Controls.Add(Me.EÍ)
        Me.Panel_E.Controls.Add(Me.EÁ)
        Me.Panel_E.Controls.Add(Me.NQMark)
        Me.Panel_E.Controls.Add(Me.IQMark)
        Me.Panel_E.Controls.Add(Me.NExclamation)
        Me.Panel_E.Controls.Add(Me.IExclamation)
        Me.Panel_E.Controls.Add(Me.ERGuillemet)
        Me.Panel_E.Controls.Add(Me.EÉ)
        Me.Panel_E.Controls.Add(Me.ELGuillemet)
        resources.ApplyResources(Me.Panel_E, "Panel_E")
        Me.Panel_E.Name = "Panel_E"
        '
        'ERICommas
        '
        Me.ERICommas.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.ERICommas, "ERICommas")
        Me.ERICommas.ForeColor = System.Drawing.Color.White
        Me.ERICommas.Name = "ERICommas"
        Me.ERICommas.UseVisualStyleBackColor = False
        '
        'ELICommas
        '
        Me.ELICommas.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.ELICommas, "ELICommas")
        Me.ELICommas.ForeColor = System.Drawing.Color.White
        Me.ELICommas.Name = "ELICommas"
        Me.ELICommas.UseVisualStyleBackColor = False
        '
        'EÎ
        '
        Me.EÎ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.EÎ, "EÎ")
        Me.EÎ.ForeColor = System.Drawing.Color.White
        Me.EÎ.Name = "EÎ"
        Me.EÎ.UseVisualStyleBackColor = False
        '
        'EÜ
        '
        Me.EÜ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.EÜ, "EÜ")
        Me.EÜ.ForeColor = System.Drawing.Color.White
        Me.EÜ.Name = "EÜ"
        Me.EÜ.UseVisualStyleBackColor = False
        '
        'EÑ
        '
        Me.EÑ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.EÑ, "EÑ")
        Me.EÑ.ForeColor = System.Drawing.Color.White
        Me.EÑ.Name = "EÑ"
        Me.EÑ.UseVisualStyleBackColor = False
        '
        'EÚ
        '
        Me.EÚ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.EÚ, "EÚ")
        Me.EÚ.ForeColor = System.Drawing.Color.White
        Me.EÚ.Name = "EÚ"
        Me.EÚ.UseVisualStyleBackColor = False
        '
        'EÓ
        '
        Me.EÓ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.EÓ, "EÓ")
        Me.EÓ.ForeColor = System.Drawing.Color.White
        Me.EÓ.Name = "EÓ"
        Me.EÓ.UseVisualStyleBackColor = False
        '
        'EÍ
        '
        Me.EÍ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.EÍ, "EÍ")
        Me.EÍ.ForeColor = System.Drawing.Color.White
        Me.EÍ.Name = "EÍ"
        Me.EÍ.UseVisualStyleBackColor = False
        '
        'EÁ
        '
        Me.EÁ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.EÁ, "EÁ")
        Me.EÁ.ForeColor = System.Drawing.Color.White
        Me.EÁ.Name = "EÁ"
        Me.EÁ.UseVisualStyleBackColor = False
        '
        'NQMark
        '
        Me.NQMark.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.NQMark, "NQMark")
        Me.NQMark.ForeColor = System.Drawing.Color.White
        Me.NQMark.Name = "NQMark"
        Me.NQMark.UseVisualStyleBackColor = False
        '
        'IQMark
        '
        Me.IQMark.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IQMark, "IQMark")
        Me.IQMark.ForeColor = System.Drawing.Color.White
        Me.IQMark.Name = "IQMark"
        Me.IQMark.UseVisualStyleBackColor = False
        '
        'NExclamation
        '
        Me.NExclamation.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.NExclamation, "NExclamation")
        Me.NExclamation.ForeColor = System.Drawing.Color.White
        Me.NExclamation.Name = "NExclamation"
        Me.NExclamation.UseVisualStyleBackColor = False
        '
        'IExclamation
        '
        Me.IExclamation.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IExclamation, "IExclamation")
        Me.IExclamation.ForeColor = System.Drawing.Color.White
        Me.IExclamation.Name = "IExclamation"
        Me.IExclamation.UseVisualStyleBackColor = False
        '
        'ERGuillemet
        '
        Me.ERGuillemet.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.ERGuillemet, "ERGuillemet")
        Me.ERGuillemet.ForeColor = System.Drawing.Color.White
        Me.ERGuillemet.Name = "ERGuillemet"
        Me.ERGuillemet.UseVisualStyleBackColor = False
        '
        'EÉ
        '
        Me.EÉ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.EÉ, "EÉ")
        Me.EÉ.ForeColor = System.Drawing.Color.White
        Me.EÉ.Name = "EÉ"
        Me.EÉ.UseVisualStyleBackColor = False
        '
        'ELGuillemet
        '
        Me.ELGuillemet.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.ELGuillemet, "ELGuillemet")
        Me.ELGuillemet.ForeColor = System.Drawing.Color.White
        Me.ELGuillemet.Name = "ELGuillemet"
        Me.ELGuillemet.UseVisualStyleBackColor = False
        '
        'Panel_I
        '
        Me.Panel_I.BackColor = System.Drawing.Color.Teal
        Me.Panel_I.Controls.Add(Me.IÈ)
        Me.Panel_I.Controls.Add(Me.IÙ)
        Me.Panel_I.Controls.Add(Me.IRICommas)
        Me.Panel_I.Controls.Add(Me.ILICommas)
        Me.Panel_I.Controls.Add(Me.IÎ)
        Me.Panel_I.Controls.Add(Me.IÒ)
        Me.Panel_I.Controls.Add(Me.IÓ)
        Me.Panel_I.Controls.Add(Me.IÌ)
        Me.Panel_I.Controls.Add(Me.IÀ)
        Me.Panel_I.Controls.Add(Me.IRGuillemet)
        Me.Panel_I.Controls.Add(Me.IÉ)
        Me.Panel_I.Controls.Add(Me.ILGuillemet)
        resources.ApplyResources(Me.Panel_I, "Panel_I")
        Me.Panel_I.Name = "Panel_I"
        '
        'IÈ
        '
        Me.IÈ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IÈ, "IÈ")
        Me.IÈ.ForeColor = System.Drawing.Color.White
        Me.IÈ.Name = "IÈ"
        Me.IÈ.UseVisualStyleBackColor = False
        '
        'IÙ
        '
        Me.IÙ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IÙ, "IÙ")
        Me.IÙ.ForeColor = System.Drawing.Color.White
        Me.IÙ.Name = "IÙ"
        Me.IÙ.UseVisualStyleBackColor = False
        '
        'IRICommas
        '
        Me.IRICommas.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IRICommas, "IRICommas")
        Me.IRICommas.ForeColor = System.Drawing.Color.White
        Me.IRICommas.Name = "IRICommas"
        Me.IRICommas.UseVisualStyleBackColor = False
        '
        'ILICommas
        '
        Me.ILICommas.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.ILICommas, "ILICommas")
        Me.ILICommas.ForeColor = System.Drawing.Color.White
        Me.ILICommas.Name = "ILICommas"
        Me.ILICommas.UseVisualStyleBackColor = False
        '
        'IÎ
        '
        Me.IÎ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IÎ, "IÎ")
        Me.IÎ.ForeColor = System.Drawing.Color.White
        Me.IÎ.Name = "IÎ"
        Me.IÎ.UseVisualStyleBackColor = False
        '
        'IÒ
        '
        Me.IÒ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IÒ, "IÒ")
        Me.IÒ.ForeColor = System.Drawing.Color.White
        Me.IÒ.Name = "IÒ"
        Me.IÒ.UseVisualStyleBackColor = False
        '
        'IÓ
        '
        Me.IÓ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IÓ, "IÓ")
        Me.IÓ.ForeColor = System.Drawing.Color.White
        Me.IÓ.Name = "IÓ"
        Me.IÓ.UseVisualStyleBackColor = False
        '
        'IÌ
        '
        Me.IÌ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IÌ, "IÌ")
        Me.IÌ.ForeColor = System.Drawing.Color.White
        Me.IÌ.Name = "IÌ"
        Me.IÌ.UseVisualStyleBackColor = False
        '
        'IÀ
        '
        Me.IÀ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IÀ, "IÀ")
        Me.IÀ.ForeColor = System.Drawing.Color.White
        Me.IÀ.Name = "IÀ"
        Me.IÀ.UseVisualStyleBackColor = False
        '
        'IRGuillemet
        '
        Me.IRGuillemet.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IRGuillemet, "IRGuillemet")
        Me.IRGuillemet.ForeColor = System.Drawing.Color.White
        Me.IRGuillemet.Name = "IRGuillemet"
        Me.IRGuillemet.UseVisualStyleBackColor = False
        '
        'IÉ
        '
        Me.IÉ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.IÉ, "IÉ")
        Me.IÉ.ForeColor = System.Drawing.Color.White
        Me.IÉ.Name = "IÉ"
        Me.IÉ.UseVisualStyleBackColor = False
        '
        'ILGuillemet
        '
        Me.ILGuillemet.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.ILGuillemet, "ILGuillemet")
        Me.ILGuillemet.ForeColor = System.Drawing.Color.White
        Me.ILGuillemet.Name = "ILGuillemet"
        Me.ILGuillemet.UseVisualStyleBackColor = False
        '
        'Panel_D
        '
        Me.Panel_D.BackColor = System.Drawing.Color.Teal
        Me.Panel_D.Controls.Add(Me.DLSIComma)
        Me.Panel_D.Controls.Add(Me.DSS)
        Me.Panel_D.Controls.Add(Me.DRICommas)
        Me.Panel_D.Controls.Add(Me.DLICommas)
        Me.Panel_D.Controls.Add(Me.DÄ)
        Me.Panel_D.Controls.Add(Me.DÜ)
        Me.Panel_D.Controls.Add(Me.DÖ)
        Me.Panel_D.Controls.Add(Me.DRSIComma)
        Me.Panel_D.Controls.Add(Me.DLSGuillemet)
        Me.Panel_D.Controls.Add(Me.DLGuillemet)
        Me.Panel_D.Controls.Add(Me.DRSGuillemet)
        Me.Panel_D.Controls.Add(Me.DRGuillemet)
        resources.ApplyResources(Me.Panel_D, "Panel_D")
        Me.Panel_D.Name = "Panel_D"
        '
        'DLSIComma
        '
        Me.DLSIComma.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DLSIComma, "DLSIComma")
        Me.DLSIComma.ForeColor = System.Drawing.Color.White
        Me.DLSIComma.Name = "DLSIComma"
        Me.DLSIComma.UseVisualStyleBackColor = False
        '
        'DSS
        '
        Me.DSS.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DSS, "DSS")
        Me.DSS.ForeColor = System.Drawing.Color.White
        Me.DSS.Name = "DSS"
        Me.DSS.UseVisualStyleBackColor = False
        '
        'DRICommas
        '
        Me.DRICommas.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DRICommas, "DRICommas")
        Me.DRICommas.ForeColor = System.Drawing.Color.White
        Me.DRICommas.Name = "DRICommas"
        Me.DRICommas.UseVisualStyleBackColor = False
        '
        'DLICommas
        '
        Me.DLICommas.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DLICommas, "DLICommas")
        Me.DLICommas.ForeColor = System.Drawing.Color.White
        Me.DLICommas.Name = "DLICommas"
        Me.DLICommas.UseVisualStyleBackColor = False
        '
        'DÄ
        '
        Me.DÄ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DÄ, "DÄ")
        Me.DÄ.ForeColor = System.Drawing.Color.White
        Me.DÄ.Name = "DÄ"
        Me.DÄ.UseVisualStyleBackColor = False
        '
        'DÜ
        '
        Me.DÜ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DÜ, "DÜ")
        Me.DÜ.ForeColor = System.Drawing.Color.White
        Me.DÜ.Name = "DÜ"
        Me.DÜ.UseVisualStyleBackColor = False
        '
        'DÖ
        '
        Me.DÖ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DÖ, "DÖ")
        Me.DÖ.ForeColor = System.Drawing.Color.White
        Me.DÖ.Name = "DÖ"
        Me.DÖ.UseVisualStyleBackColor = False
        '
        'DRSIComma
        '
        Me.DRSIComma.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DRSIComma, "DRSIComma")
        Me.DRSIComma.ForeColor = System.Drawing.Color.White
        Me.DRSIComma.Name = "DRSIComma"
        Me.DRSIComma.UseVisualStyleBackColor = False
        '
        'DLSGuillemet
        '
        Me.DLSGuillemet.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DLSGuillemet, "DLSGuillemet")
        Me.DLSGuillemet.ForeColor = System.Drawing.Color.White
        Me.DLSGuillemet.Name = "DLSGuillemet"
        Me.DLSGuillemet.UseVisualStyleBackColor = False
        '
        'DLGuillemet
        '
        Me.DLGuillemet.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DLGuillemet, "DLGuillemet")
        Me.DLGuillemet.ForeColor = System.Drawing.Color.White
        Me.DLGuillemet.Name = "DLGuillemet"
        Me.DLGuillemet.UseVisualStyleBackColor = False
        '
        'DRSGuillemet
        '
        Me.DRSGuillemet.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DRSGuillemet, "DRSGuillemet")
        Me.DRSGuillemet.ForeColor = System.Drawing.Color.White
        Me.DRSGuillemet.Name = "DRSGuillemet"
        Me.DRSGuillemet.UseVisualStyleBackColor = False
        '
        'DRGuillemet
        '
        Me.DRGuillemet.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.DRGuillemet, "DRGuillemet")
        Me.DRGuillemet.ForeColor = System.Drawing.Color.White
        Me.DRGuillemet.Name = "DRGuillemet"
        Me.DRGuillemet.UseVisualStyleBackColor = False
        '
        'Panel_F
        '
        Me.Panel_F.BackColor = System.Drawing.Color.Teal
        Me.Panel_F.Controls.Add(Me.FÜ)
        Me.Panel_F.Controls.Add(Me.FÛ)
        Me.Panel_F.Controls.Add(Me.FÙ)
        Me.Panel_F.Controls.Add(Me.FÔ)
        Me.Panel_F.Controls.Add(Me.FÏ)
        Me.Panel_F.Controls.Add(Me.FÎ)
        Me.Panel_F.Controls.Add(Me.FË)
        Me.Panel_F.Controls.Add(Me.FÊ)
        Me.Panel_F.Controls.Add(Me.FÈ)
        Me.Panel_F.Controls.Add(Me.FÉ)
        Me.Panel_F.Controls.Add(Me.FÇ)
        Me.Panel_F.Controls.Add(Me.FÂ)
        Me.Panel_F.Controls.Add(Me.FÀ)
        Me.Panel_F.Controls.Add(Me.FColon)
        Me.Panel_F.Controls.Add(Me.FSemicolon)
        Me.Panel_F.Controls.Add(Me.FQuestionMark)
        Me.Panel_F.Controls.Add(Me.FExclamationMark)
        Me.Panel_F.Controls.Add(Me.FRGuillemet)
        Me.Panel_F.Controls.Add(Me.FLGuillemet)
        Me.Panel_F.Controls.Add(Me.FCadratin)
        resources.ApplyResources(Me.Panel_F, "Panel_F")
        Me.Panel_F.Name = "Panel_F"
        '
        'FÜ
        '
        Me.FÜ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÜ, "FÜ")
        Me.FÜ.ForeColor = System.Drawing.Color.White
        Me.FÜ.Name = "FÜ"
        Me.FÜ.UseVisualStyleBackColor = False
        '
        'FÛ
        '
        Me.FÛ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÛ, "FÛ")
        Me.FÛ.ForeColor = System.Drawing.Color.White
        Me.FÛ.Name = "FÛ"
        Me.FÛ.UseVisualStyleBackColor = False
        '
        'FÙ
        '
        Me.FÙ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÙ, "FÙ")
        Me.FÙ.ForeColor = System.Drawing.Color.White
        Me.FÙ.Name = "FÙ"
        Me.FÙ.UseVisualStyleBackColor = False
        '
        'FÔ
        '
        Me.FÔ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÔ, "FÔ")
        Me.FÔ.ForeColor = System.Drawing.Color.White
        Me.FÔ.Name = "FÔ"
        Me.FÔ.UseVisualStyleBackColor = False
        '
        'FÏ
        '
        Me.FÏ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÏ, "FÏ")
        Me.FÏ.ForeColor = System.Drawing.Color.White
        Me.FÏ.Name = "FÏ"
        Me.FÏ.UseVisualStyleBackColor = False
        '
        'FÎ
        '
        Me.FÎ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÎ, "FÎ")
        Me.FÎ.ForeColor = System.Drawing.Color.White
        Me.FÎ.Name = "FÎ"
        Me.FÎ.UseVisualStyleBackColor = False
        '
        'FË
        '
        Me.FË.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FË, "FË")
        Me.FË.ForeColor = System.Drawing.Color.White
        Me.FË.Name = "FË"
        Me.FË.UseVisualStyleBackColor = False
        '
        'FÊ
        '
        Me.FÊ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÊ, "FÊ")
        Me.FÊ.ForeColor = System.Drawing.Color.White
        Me.FÊ.Name = "FÊ"
        Me.FÊ.UseVisualStyleBackColor = False
        '
        'FÈ
        '
        Me.FÈ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÈ, "FÈ")
        Me.FÈ.ForeColor = System.Drawing.Color.White
        Me.FÈ.Name = "FÈ"
        Me.FÈ.UseVisualStyleBackColor = False
        '
        'FÉ
        '
        Me.FÉ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÉ, "FÉ")
        Me.FÉ.ForeColor = System.Drawing.Color.White
        Me.FÉ.Name = "FÉ"
        Me.FÉ.UseVisualStyleBackColor = False
        '
        'FÇ
        '
        Me.FÇ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÇ, "FÇ")
        Me.FÇ.ForeColor = System.Drawing.Color.White
        Me.FÇ.Name = "FÇ"
        Me.FÇ.UseVisualStyleBackColor = False
        '
        'FÂ
        '
        Me.FÂ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÂ, "FÂ")
        Me.FÂ.ForeColor = System.Drawing.Color.White
        Me.FÂ.Name = "FÂ"
        Me.FÂ.UseVisualStyleBackColor = False
        '
        'FÀ
        '
        Me.FÀ.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FÀ, "FÀ")
        Me.FÀ.ForeColor = System.Drawing.Color.White
        Me.FÀ.Name = "FÀ"
        Me.FÀ.UseVisualStyleBackColor = False
        '
        'FColon
        '
        Me.FColon.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FColon, "FColon")
        Me.FColon.ForeColor = System.Drawing.Color.White
        Me.FColon.Name = "FColon"
        Me.FColon.UseVisualStyleBackColor = False
        '
        'FSemicolon
        '
        Me.FSemicolon.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FSemicolon, "FSemicolon")
        Me.FSemicolon.ForeColor = System.Drawing.Color.White
        Me.FSemicolon.Name = "FSemicolon"
        Me.FSemicolon.UseVisualStyleBackColor = False
        '
        'FQuestionMark
        '
        Me.FQuestionMark.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FQuestionMark, "FQuestionMark")
        Me.FQuestionMark.ForeColor = System.Drawing.Color.White
        Me.FQuestionMark.Name = "FQuestionMark"
        Me.FQuestionMark.UseVisualStyleBackColor = False
        '
        'FExclamationMark
        '
        Me.FExclamationMark.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FExclamationMark, "FExclamationMark")
        Me.FExclamationMark.ForeColor = System.Drawing.Color.White
        Me.FExclamationMark.Name = "FExclamationMark"
        Me.FExclamationMark.UseVisualStyleBackColor = False
        '
        'FRGuillemet
        '
        Me.FRGuillemet.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FRGuillemet, "FRGuillemet")
        Me.FRGuillemet.ForeColor = System.Drawing.Color.White
        Me.FRGuillemet.Name = "FRGuillemet"
        Me.FRGuillemet.UseVisualStyleBackColor = False
        '
        'FLGuillemet
        '
        Me.FLGuillemet.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FLGuillemet, "FLGuillemet")
        Me.FLGuillemet.ForeColor = System.Drawing.Color.White
        Me.FLGuillemet.Name = "FLGuillemet"
        Me.FLGuillemet.UseVisualStyleBackColor = False
        '
        'FCadratin
        '
        Me.FCadratin.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.FCadratin, "FCadratin")
        Me.FCadratin.ForeColor = System.Drawing.Color.White
        Me.FCadratin.Name = "FCadratin"
        Me.FCadratin.UseVisualStyleBackColor = False
        '
        'Keyboards
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel_D)
        Me.Controls.Add(Me.Panel_I)
        Me.Controls.Add(Me.Panel_E)
        Me.Controls.Add(Me.Panel_F)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "Keyboards"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Panel_E.ResumeLayout(False)
        Me.Panel_I.ResumeLayout(False)
        Me.Panel_D.ResumeLayout(False)
        Me.Panel_F.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_E As Panel
    Friend WithEvents EÑ As Button
    Friend WithEvents EÚ As Button
    Friend WithEvents EÓ As Button
    Friend WithEvents EÍ As Button
    Friend WithEvents EÁ As Button
    Friend WithEvents NQMark As Button
    Friend WithEvents IQMark As Button
    Friend WithEvents NExclamation As Button
    Friend WithEvents IExclamation As Button
    Friend WithEvents ERGuillemet As Button
    Friend WithEvents EÉ As Button
    Friend WithEvents ELGuillemet As Button
    Friend WithEvents EÜ As Button
    Friend WithEvents EÎ As Button
    Friend WithEvents ELICommas As Button
    Friend WithEvents ERICommas As Button
    Friend WithEvents Panel_I As Panel
    Friend WithEvents IRICommas As Button
    Friend WithEvents ILICommas As Button
    Friend WithEvents IÎ As Button
    Friend WithEvents IÒ As Button
    Friend WithEvents IÓ As Button
    Friend WithEvents IÌ As Button
    Friend WithEvents IÀ As Button
    Friend WithEvents IRGuillemet As Button
    Friend WithEvents IÉ As Button
    Friend WithEvents ILGuillemet As Button
    Friend WithEvents IÙ As Button
    Friend WithEvents IÈ As Button
    Friend WithEvents Panel_D As Panel
    Friend WithEvents DLSIComma As Button
    Friend WithEvents DSS As Button
    Friend WithEvents DRICommas As Button
    Friend WithEvents DLICommas As Button
    Friend WithEvents DÄ As Button
    Friend WithEvents DÜ As Button
    Friend WithEvents DÖ As Button
    Friend WithEvents DRSIComma As Button
    Friend WithEvents DLSGuillemet As Button
    Friend WithEvents DLGuillemet As Button
    Friend WithEvents DRSGuillemet As Button
    Friend WithEvents DRGuillemet As Button
    Friend WithEvents Panel_F As Panel
    Friend WithEvents FÇ As Button
    Friend WithEvents FË As Button
    Friend WithEvents FQuestionMark As Button
    Friend WithEvents FÛ As Button
    Friend WithEvents FÊ As Button
    Friend WithEvents FÈ As Button
    Friend WithEvents FÂ As Button
    Friend WithEvents FÎ As Button
    Friend WithEvents FÜ As Button
    Friend WithEvents FÙ As Button
    Friend WithEvents FÔ As Button
    Friend WithEvents FÏ As Button
    Friend WithEvents FÀ As Button
    Friend WithEvents FRGuillemet As Button
    Friend WithEvents FÉ As Button
    Friend WithEvents FLGuillemet As Button
    Friend WithEvents FColon As Button
    Friend WithEvents FSemicolon As Button
    Friend WithEvents FExclamationMark As Button
    Friend WithEvents FCadratin As Button
End Class
