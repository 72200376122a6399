-- Database of the console module (PostgreSQL), loaded by .ci/db. Every business table carries codditt,
-- the company code the entity filters on. One-character codes are varchar(1) so ' ', '#', '$', '!' keep.
CREATE DOMAIN flag AS varchar(1) NOT NULL DEFAULT 'N';
CREATE DOMAIN codice AS integer NOT NULL DEFAULT 0;
CREATE DOMAIN numero AS numeric(18,4) NOT NULL DEFAULT 0;
CREATE DOMAIN testo AS varchar(255) NOT NULL DEFAULT '';

-- customers / suppliers, alternative destinations
CREATE TABLE anagra (codditt testo, an_conto codice, an_tipo flag DEFAULT 'C', an_descr1 testo, an_descr2 testo,
  an_citta testo, an_prov testo, an_telef testo, an_faxtlx testo, an_email testo, an_note2 text NOT NULL DEFAULT '',
  an_codfis testo, an_pariva testo, an_agente codice, an_zona codice, an_blocco flag,
  PRIMARY KEY (codditt, an_conto));
CREATE TABLE destdiv (codditt testo, de_conto codice, de_coddest codice, de_descr testo,
  PRIMARY KEY (codditt, de_conto, de_coddest));

-- articles and their phases (ar_descrit 'S' = descriptive article, not kept in stock)
CREATE TABLE artico (codditt testo, ar_codart testo, ar_descr testo, ar_desint testo, ar_forn codice,
  ar_rrfence codice, ar_gesvar flag, ar_codtagl codice, ar_scomin numero, ar_scomax numero, ar_lotto numero,
  ar_polriord flag, ar_descrit flag, PRIMARY KEY (codditt, ar_codart));
CREATE TABLE artfasi (codditt testo, af_codart testo, af_fase codice, af_descr testo,
  PRIMARY KEY (codditt, af_codart, af_fase));

-- orders, commitments and offers ('!'): heads and rows; td_vers/mo_vers is the offer revision (0 for orders)
CREATE TABLE testord (codditt testo, td_tipork varchar(1) NOT NULL, td_anno codice, td_serie testo, td_numord codice,
  td_vers codice, td_conto codice, td_datord date, td_tipobf codice, td_codagen codice, td_codagen2 codice,
  td_coddest codice, td_coddest2 codice, td_codlead codice, td_annull flag, td_chiuso flag, td_flevas flag,
  td_abband flag, td_rilasciato flag, td_opnomeinc testo, td_note text NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, td_tipork, td_anno, td_serie, td_numord, td_vers));
CREATE TABLE movord (codditt testo, mo_tipork varchar(1) NOT NULL, mo_anno codice, mo_serie testo, mo_numord codice,
  mo_vers codice, mo_riga codice, mo_codart testo, mo_descr testo, mo_fase codice, mo_datcons date, mo_unmis testo,
  mo_ump testo, mo_colli numero, mo_quant numero, mo_quaeva numero, mo_quapre numero, mo_flevas flag DEFAULT 'C',
  mo_valore numero, mo_valoremm numero, mo_prezzo numero, mo_scont1 numero, mo_scont2 numero, mo_scont3 numero,
  mo_magaz codice, mo_magaz2 codice, mo_tiporkor testo, mo_annoor codice, mo_serieor testo, mo_numordor codice,
  mo_rigaor codice, mo_confermato flag, mo_abband flag, mo_datconf date, mo_consggconf codice,
  PRIMARY KEY (codditt, mo_tipork, mo_anno, mo_serie, mo_numord, mo_vers, mo_riga));

-- warehouse documents: heads and rows (deferred invoices D K £ ( P are written here too)
CREATE TABLE testmag (codditt testo, tm_tipork varchar(1) NOT NULL, tm_anno codice, tm_serie testo, tm_numdoc codice,
  tm_conto codice, tm_datdoc date, tm_tipobf codice, tm_vistato flag, tm_flfatt flag, tm_flevas flag,
  tm_scorpo flag, tm_valuta codice, PRIMARY KEY (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc));
CREATE TABLE movmag (codditt testo, mm_tipork varchar(1) NOT NULL, mm_anno codice, mm_serie testo, mm_numdoc codice,
  mm_riga codice, mm_codart testo, mm_descr testo, mm_fase codice, mm_unmis testo, mm_ump testo, mm_colli numero,
  mm_quant numero, mm_prezzo numero, mm_scont1 numero, mm_scont2 numero, mm_scont3 numero, mm_valore numero,
  mm_magaz codice, mm_magaz2 codice, mm_causale codice, mm_causale2 codice, mm_nprflevas flag DEFAULT 'C',
  mm_ortipo testo, mm_oranno codice, mm_orserie testo, mm_ornum codice, mm_orriga codice, mm_stasino flag DEFAULT 'S',
  PRIMARY KEY (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga));

-- order proposals
CREATE TABLE ordlist (codditt testo, ol_tipork varchar(1) NOT NULL, ol_progr codice, ol_conto codice, ol_codart testo,
  ol_descr testo, ol_fase codice, ol_datcons date, ol_unmis testo, ol_ump testo, ol_colli numero, ol_quant numero,
  ol_stato flag DEFAULT ' ', ol_valore numero, ol_prezzo numero, ol_scont1 numero, ol_scont2 numero,
  ol_scont3 numero, ol_magaz codice, ol_magaz2 codice, ol_magimp codice, ol_olprogr codice,
  PRIMARY KEY (codditt, ol_tipork, ol_progr));

-- instalments
CREATE TABLE scaden (codditt testo, sc_conto codice, sc_annpar codice, sc_alfpar testo, sc_numpar codice,
  sc_numrata codice, sc_datsca date, sc_importo numero, sc_importoda numero, sc_darave flag DEFAULT 'D',
  sc_tippaga smallint NOT NULL DEFAULT 1, sc_codpaga codice, sc_insolu flag, sc_abi codice,
  sc_cab codice, sc_banc1 testo, sc_banc2 testo, sc_controp codice, sc_codbanc codice, sc_flsaldato flag,
  sc_codincdiff codice, sc_dtsaldato date, sc_rgsaldato codice, sc_datreg date, sc_numreg codice,
  PRIMARY KEY (codditt, sc_conto, sc_annpar, sc_alfpar, sc_numpar, sc_numrata));

-- production phases of the production-order rows and their work centres
CREATE TABLE lavoraz (codditt testo, at_tipork varchar(1) NOT NULL DEFAULT 'H', at_anno codice, at_serie testo,
  at_numord codice, at_riga codice, at_fase codice, at_codlavo codice, at_tempattpr numero, at_tempesepr numero,
  at_tempattees numero, at_tempesees numero, at_datcons date, at_qtapr numero, at_qtaes numero,
  at_terzista flag, at_flevas flag DEFAULT 'C', at_dtminima date,
  PRIMARY KEY (codditt, at_tipork, at_anno, at_serie, at_numord, at_riga, at_fase));
CREATE TABLE lavcent (codditt testo, as_tipork varchar(1) NOT NULL DEFAULT 'H', as_anno codice, as_serie testo,
  as_numord codice, as_riga codice, as_fase codice, as_codcent codice,
  PRIMARY KEY (codditt, as_tipork, as_anno, as_serie, as_numord, as_riga, as_fase));

-- price lists and discounts
CREATE TABLE listini (codditt testo, lc_conto codice, lc_coddest codice, lc_listino codice,
  lc_codart testo, lc_fase codice, lc_prezzo numero, lc_daquant numero, lc_aquant numero, lc_datagg date,
  lc_datscad date, lc_codtpro codice, lc_netto flag);
CREATE TABLE sconti (codditt testo, so_conto codice, so_coddest codice, so_clscan codice,
  so_clscar codice, so_codart testo, so_fase codice, so_scont1 numero, so_scont2 numero, so_scont3 numero,
  so_scont4 numero, so_scont5 numero, so_scont6 numero, so_daquant numero, so_aquant numero, so_datagg date,
  so_datscad date, so_codtpro codice);

-- CRM leads (le_conto = the account the lead belongs to) and operators (ut_crm 'S' = CRM operator)
CREATE TABLE leads (codditt testo, le_codlead codice, le_descr1 testo, le_indir testo, le_citta testo,
  le_telef testo, le_faxtlx testo, le_cell testo, le_email testo, le_conto codice, PRIMARY KEY (codditt, le_codlead));
CREATE TABLE operat (ut_nome testo PRIMARY KEY, ut_crm flag, ut_gruppo testo);

-- lookup tables: code and description
CREATE TABLE tabagen (codditt testo, tb_codagen codice, tb_desagen testo, PRIMARY KEY (codditt, tb_codagen));
CREATE TABLE tabzone (codditt testo, tb_codzone codice, tb_deszone testo, PRIMARY KEY (codditt, tb_codzone));
CREATE TABLE tabmaga (codditt testo, tb_codmaga codice, tb_desmaga testo, PRIMARY KEY (codditt, tb_codmaga));
CREATE TABLE tabcaum (codditt testo, tb_codcaum codice, tb_descaum testo, tb_segno codice,
  PRIMARY KEY (codditt, tb_codcaum));  -- tb_segno: +1 load, -1 unload, 0 no stock effect
CREATE TABLE tabtpbf (codditt testo, tb_codtpbf codice, tb_destpbf testo, PRIMARY KEY (codditt, tb_codtpbf));
CREATE TABLE tabpaga (codditt testo, tb_codpaga codice, tb_despaga testo, PRIMARY KEY (codditt, tb_codpaga));
CREATE TABLE tabbanc (codditt testo, tb_codbanc codice, tb_desbanc testo, PRIMARY KEY (codditt, tb_codbanc));
CREATE TABLE tabcent (codditt testo, tb_codcent codice, tb_descent testo, PRIMARY KEY (codditt, tb_codcent));
CREATE TABLE tablavo (codditt testo, tb_codlavo codice, tb_deslavo testo, PRIMARY KEY (codditt, tb_codlavo));
CREATE TABLE tabtpro (codditt testo, tb_codtpro codice, tb_destpro testo, PRIMARY KEY (codditt, tb_codtpro));
CREATE TABLE tabcscl (codditt testo, tb_codcscl codice, tb_descscl testo, PRIMARY KEY (codditt, tb_codcscl));
CREATE TABLE tabcsar (codditt testo, tb_codcsar codice, tb_descsar testo, PRIMARY KEY (codditt, tb_codcsar));

-- stock figures per article, phase, warehouse: stock = rows x causal sign (picking notes and deferred invoices
-- move nothing), ordered = open residual of O H, committed = open residual of R # Y X, booked = mo_quapre
CREATE VIEW progmag AS
SELECT codditt, codart, fase, magaz, SUM(esist) AS esist, SUM(ordin) AS ordin, SUM(impeg) AS impeg,
       SUM(prenot) AS prenot
  FROM (SELECT m.codditt, mm_codart AS codart, mm_fase AS fase, mm_magaz AS magaz,
               mm_quant * COALESCE(c.tb_segno, 0) AS esist, 0 AS ordin, 0 AS impeg, 0 AS prenot
          FROM movmag m LEFT JOIN tabcaum c ON c.codditt = m.codditt AND c.tb_codcaum = m.mm_causale
         WHERE mm_tipork NOT IN ('W', 'D', 'K', '(', 'P', chr(163))
        UNION ALL
        SELECT codditt, mo_codart, mo_fase, mo_magaz, 0,
               CASE WHEN mo_tipork IN ('O', 'H') THEN mo_quant - mo_quaeva ELSE 0 END,
               CASE WHEN mo_tipork IN ('R', '#', 'Y', 'X') THEN mo_quant - mo_quaeva ELSE 0 END, mo_quapre
          FROM movord WHERE mo_flevas = 'C' AND mo_tipork IN ('O', 'H', 'R', '#', 'Y', 'X')) x
 GROUP BY codditt, codart, fase, magaz;

-- data warehouse (CLEDKKONS.DW.vb): statistics and their facts; a chart shows the facts of one statistic, a gauge
-- (dwcrus, chosen by dd_statist|dd_progr) the sum of the numeric field dd_alias of the facts of statistic dd_coddwim;
-- dwlayoute: properties of a gauge layout (dd_control), FONTSIZE = font size
CREATE TABLE dwgruppi (codditt testo, dg_codgruppo codice, dg_descr testo, PRIMARY KEY (codditt, dg_codgruppo));
CREATE TABLE dwarehe (codditt testo, dw_codgruppo codice, dw_progr codice, dw_assex testo, dw_linea testo,
  dw_valore numero, PRIMARY KEY (codditt, dw_codgruppo, dw_progr));
CREATE TABLE dwcrus (codditt testo, dd_statist codice, dd_progr codice, dd_coddwim testo, dd_alias testo,
  dd_control testo, dd_layout testo, dd_minimo numero, dd_massimo numero, dd_range1fin numero, dd_range2fin numero,
  dd_reverse flag, dd_descr testo, dd_descr2 testo, PRIMARY KEY (codditt, dd_statist, dd_progr));
CREATE TABLE dwlayoute (codditt testo, dl_control testo, dl_prop testo, dl_valprop testo,
  PRIMARY KEY (codditt, dl_control, dl_prop));

-- agenda: CRM activity types (tb_color BGR), activities (times in hundredths of hour; ca_conferm confirmed,
-- ca_datafissa fixed date) and their calls (cap_status D to start, E suspended, A closed)
CREATE TABLE tabtatt (codditt testo, tb_codtatt codice, tb_destatt testo, tb_color codice DEFAULT 16777215,
  PRIMARY KEY (codditt, tb_codtatt));
CREATE TABLE crmatt (codditt testo, ca_codcrac codice, ca_codlead codice, ca_tipoatt codice, ca_oggetto testo,
  ca_note text NOT NULL DEFAULT '', ca_luogo testo, ca_dataprev date NOT NULL DEFAULT CURRENT_DATE, ca_oraprev numero,
  ca_temppr numero, ca_opnomeinc testo, ca_conferm flag, ca_datafissa flag, PRIMARY KEY (codditt, ca_codcrac));
CREATE TABLE crmchia (codditt testo, op_codchia codice, op_codcrac codice, op_operat testo, cap_status flag DEFAULT 'D',
  cap_dataes date, cap_oraes numero, cap_tempes numero, PRIMARY KEY (codditt, op_codchia));

-- company data (tb_escomp: current accounting year) and the people of an account's organisation
CREATE TABLE tabanaz (codditt testo PRIMARY KEY, tb_escomp codice);
CREATE TABLE organig (codditt testo, og_conto codice, og_progr codice, og_descr testo,
  PRIMARY KEY (codditt, og_conto, og_progr));
