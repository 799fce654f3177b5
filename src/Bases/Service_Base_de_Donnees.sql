-- Schema of Bases\Service_Base_de_Donnees.Accdb, the program's database (a SQLite file here).
-- The ADODB stand-in creates the file from this text when it is absent.
CREATE TABLE Utilisateurs (Identification TEXT COLLATE NOCASE, Nom TEXT COLLATE NOCASE, Prenom TEXT COLLATE NOCASE, MotdePasse TEXT COLLATE NOCASE);
CREATE TABLE Ministers (Identification TEXT COLLATE NOCASE, Minister TEXT COLLATE NOCASE);
CREATE TABLE Etablissements (Identification TEXT COLLATE NOCASE, Id_Minister TEXT COLLATE NOCASE, Codification TEXT COLLATE NOCASE, Etablissement TEXT COLLATE NOCASE, Adresse TEXT COLLATE NOCASE, CompteGeneral TEXT COLLATE NOCASE);
CREATE TABLE Sections (Identification TEXT COLLATE NOCASE, ID_Minister TEXT COLLATE NOCASE, Codification TEXT COLLATE NOCASE, Section TEXT COLLATE NOCASE);
CREATE TABLE Chapitres (Identification TEXT COLLATE NOCASE, ID_Minister TEXT COLLATE NOCASE, ID_Section TEXT COLLATE NOCASE, Codification TEXT COLLATE NOCASE, Chapitre TEXT COLLATE NOCASE);
CREATE TABLE Articles_Budgetaires (Identification TEXT COLLATE NOCASE, ID_Chapitre TEXT COLLATE NOCASE, ID_Minister TEXT COLLATE NOCASE, ID_Section TEXT COLLATE NOCASE, Type TEXT COLLATE NOCASE, Codification TEXT COLLATE NOCASE, Article TEXT COLLATE NOCASE);
CREATE TABLE Budgets (Identification TEXT COLLATE NOCASE, ID_Etablissement TEXT COLLATE NOCASE, AnneeGestion INTEGER, MontantGlobalDepense REAL, MontantGlobalRecette REAL);
CREATE TABLE Details_Budgets (Identification TEXT COLLATE NOCASE, ID_Budget TEXT COLLATE NOCASE, ID_Etablissement TEXT COLLATE NOCASE, ID_Section TEXT COLLATE NOCASE, ID_Chapitre TEXT COLLATE NOCASE, ID_Article TEXT COLLATE NOCASE, Type TEXT COLLATE NOCASE, AnneGestion INTEGER, Montant REAL);
CREATE TABLE Mondats_Budgetaires (Identification TEXT COLLATE NOCASE, ID_Etablissement TEXT COLLATE NOCASE, Numero INTEGER, DateMondat DATETIME, MontantBrut REAL);
CREATE TABLE Details_Mondats_Budgetaires (Identification TEXT COLLATE NOCASE, ID_Mondat TEXT COLLATE NOCASE, ID_Article TEXT COLLATE NOCASE, ID_Etablissement TEXT COLLATE NOCASE, AnneGestion INTEGER, Montant REAL);
CREATE TABLE Comptes_a_credites (Identification TEXT COLLATE NOCASE, Compte TEXT COLLATE NOCASE, Codification TEXT COLLATE NOCASE, Type TEXT COLLATE NOCASE);
CREATE TABLE Operations_sur_Comptes_a_Credites (Identification TEXT COLLATE NOCASE, ID_Mondat TEXT COLLATE NOCASE, ID_CompteaCredite TEXT COLLATE NOCASE, ID_Etablissement TEXT COLLATE NOCASE, Montant REAL);
CREATE TABLE Chapitres_Recettes (Identification TEXT COLLATE NOCASE, ID_Minister TEXT COLLATE NOCASE, ID_ArticleBudgetaire TEXT COLLATE NOCASE, Codification TEXT COLLATE NOCASE, ChapitreRecette TEXT COLLATE NOCASE);
CREATE TABLE Titres_Perceptions_Emis (Identification TEXT COLLATE NOCASE, ID_Etablissement TEXT COLLATE NOCASE, ID_ChapitreRecette TEXT COLLATE NOCASE, Numero INTEGER, dateTitre DATETIME, TitrePerceptionEmis TEXT COLLATE NOCASE, Montant REAL);
CREATE TABLE Recouvrements (Identification TEXT COLLATE NOCASE, ID_Etablissement TEXT COLLATE NOCASE, ID_TitrePerceptionEmis TEXT COLLATE NOCASE, DateRecouvrement DATETIME, Montant REAL);
CREATE TABLE Titres_Annulations (Identification TEXT COLLATE NOCASE, ID_TitrePerceptionEmis TEXT COLLATE NOCASE, Numero INTEGER, DateTitre DATETIME, Montant REAL);
CREATE TABLE Rubriques (Identification TEXT COLLATE NOCASE, Codification TEXT COLLATE NOCASE, Rubrique TEXT COLLATE NOCASE);
CREATE TABLE Recettes_Horts_Budgetaires (Identification TEXT COLLATE NOCASE, ID_Etablissement TEXT COLLATE NOCASE, ID_Rubrique TEXT COLLATE NOCASE, Gestion INTEGER, Recette TEXT COLLATE NOCASE, DateSizer DATETIME, Montant REAL);
CREATE TABLE Depenses_Horts_Budgetaires (Identification TEXT COLLATE NOCASE, ID_Etablissement TEXT COLLATE NOCASE, ID_Rubrique TEXT COLLATE NOCASE, ID_Recette TEXT COLLATE NOCASE, Gestion INTEGER, DateSizer DATETIME, MontantDepense REAL);
