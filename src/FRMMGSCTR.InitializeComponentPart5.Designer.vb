Partial Class FRMMGSCTR
    Inherits FRM__CHIL

#Region " Codice generato dalla Progettazione Windows Form "

    Private Sub InitializeComponentPart5()
        Me.edEt_vettalbo.TabIndex = 35
        Me.lbriferim.AutoSize = True
        Me.lbriferim.BackColor = System.Drawing.Color.Transparent
        Me.lbriferim.Location = New System.Drawing.Point(11, 15)
        Me.lbriferim.Name = "lbriferim"
        Me.lbriferim.NTSDbField = ""
        Me.lbriferim.Size = New System.Drawing.Size(80, 13)
        Me.lbriferim.TabIndex = 27
        Me.lbriferim.Text = "Rif. documento"
        Me.lbriferim.Tooltip = ""
        Me.lbriferim.UseMnemonic = False
        Me.lbEt_vettcod.AutoSize = True
        Me.lbEt_vettcod.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_vettcod.Location = New System.Drawing.Point(11, 60)
        Me.lbEt_vettcod.Name = "lbEt_vettcod"
        Me.lbEt_vettcod.NTSDbField = ""
        Me.lbEt_vettcod.Size = New System.Drawing.Size(78, 13)
        Me.lbEt_vettcod.TabIndex = 34
        Me.lbEt_vettcod.Text = "Codice vettore"
        Me.lbEt_vettcod.Tooltip = ""
        Me.lbEt_vettcod.UseMnemonic = False
        Me.cbEt_vetttipo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbEt_vetttipo.DataSource = Nothing
        Me.cbEt_vetttipo.DisplayMember = ""
        Me.cbEt_vetttipo.EditValue = ""
        Me.cbEt_vetttipo.Location = New System.Drawing.Point(118, 34)
        Me.cbEt_vetttipo.Name = "cbEt_vetttipo"
        Me.cbEt_vetttipo.NTSDbField = ""
        Me.cbEt_vetttipo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cbEt_vetttipo.Properties.Appearance.Options.UseBackColor = True
        Me.cbEt_vetttipo.Properties.AutoHeight = False
        Me.cbEt_vetttipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbEt_vetttipo.Properties.DropDownRows = 30
        Me.cbEt_vetttipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbEt_vetttipo.SelectedValue = ""
        Me.cbEt_vetttipo.Size = New System.Drawing.Size(112, 20)
        Me.cbEt_vetttipo.TabIndex = 29
        Me.cbEt_vetttipo.ValueMember = ""
        Me.edEt_vettcod.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_vettcod.Location = New System.Drawing.Point(118, 57)
        Me.edEt_vettcod.Name = "edEt_vettcod"
        Me.edEt_vettcod.NTSDbField = ""
        Me.edEt_vettcod.NTSFormat = "0"
        Me.edEt_vettcod.NTSForzaVisZoom = False
        Me.edEt_vettcod.NTSOldValue = ""
        Me.edEt_vettcod.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_vettcod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_vettcod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_vettcod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_vettcod.Properties.AutoHeight = False
        Me.edEt_vettcod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_vettcod.Properties.MaxLength = 65536
        Me.edEt_vettcod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_vettcod.Size = New System.Drawing.Size(67, 20)
        Me.edEt_vettcod.TabIndex = 33
        Me.lbXx_vettcod.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_vettcod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_vettcod.Location = New System.Drawing.Point(191, 57)
        Me.lbXx_vettcod.Name = "lbXx_vettcod"
        Me.lbXx_vettcod.NTSDbField = ""
        Me.lbXx_vettcod.Size = New System.Drawing.Size(448, 20)
        Me.lbXx_vettcod.TabIndex = 31
        Me.lbXx_vettcod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbXx_vettcod.Tooltip = ""
        Me.lbXx_vettcod.UseMnemonic = False
        Me.lbEt_vettalbo.AutoSize = True
        Me.lbEt_vettalbo.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_vettalbo.Location = New System.Drawing.Point(11, 84)
        Me.lbEt_vettalbo.Name = "lbEt_vettalbo"
        Me.lbEt_vettalbo.NTSDbField = ""
        Me.lbEt_vettalbo.Size = New System.Drawing.Size(106, 13)
        Me.lbEt_vettalbo.TabIndex = 32
        Me.lbEt_vettalbo.Text = "Iscr. albo autotrasp."
        Me.lbEt_vettalbo.Tooltip = ""
        Me.lbEt_vettalbo.UseMnemonic = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(661, 468)
        Me.Controls.Add(Me.pnSctr)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpContext = "bsmgsctr.htm"
        Me.MaximizeBox = False
        Me.Name = "FRMMGSCTR"
        Me.Text = "SCHEDA DI TRASPORTO"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnSctr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSctr.ResumeLayout(False)
        CType(Me.NtsPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel2.ResumeLayout(False)
        CType(Me.tsSctr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsSctr.ResumeLayout(False)
        Me.tsSctrPage1.ResumeLayout(False)
        CType(Me.pnSctrPage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSctrPage1.ResumeLayout(False)
        Me.pnSctrPage1.PerformLayout()
        CType(Me.edEt_commmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commpi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commcf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commcitt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commstat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commcap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commprov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commrs2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commrs1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commdest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_commcod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEt_commtipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsSctrPage2.ResumeLayout(False)
        CType(Me.pnSctrPage2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSctrPage2.ResumeLayout(False)
        Me.pnSctrPage2.PerformLayout()
        CType(Me.edEt_carimail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_caripi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_caritel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_caricf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_caricitt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_cariind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_caristat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_caricap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_cariprov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_carirs2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_carirs1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_caridest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_caricod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEt_caritipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsSctrPage3.ResumeLayout(False)
        CType(Me.pnSctrPage3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSctrPage3.ResumeLayout(False)
        Me.pnSctrPage3.PerformLayout()
        CType(Me.edEt_evendich.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_propmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_proppi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_proptel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_propcf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_propcitt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_propind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_propstat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_propcap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_propprov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_proprs2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_proprs1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_propdest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_propcod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEt_proptipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsSctrPage4.ResumeLayout(False)
        CType(Me.pnSctrPage4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSctrPage4.ResumeLayout(False)
        Me.pnSctrPage4.PerformLayout()
        CType(Me.edEt_lccitt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lcind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lcstat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lccap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lcprov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lcdest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lcconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEt_lctipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_peso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_quant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_tipmerce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsSctrPage5.ResumeLayout(False)
        CType(Me.pnSctrPage5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSctrPage5.ResumeLayout(False)
        Me.pnSctrPage5.PerformLayout()
        CType(Me.edXx_datcomp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_compilat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_compcitt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_istruz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lscitt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lsind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lsstat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lscap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lsprov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lsdest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_lsconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEt_lstipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        CType(Me.edEt_vettalbo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEt_vetttipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_vettcod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
