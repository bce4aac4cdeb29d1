-- The Erodios database in SQLite's SQL. The build writes Erodios.mdb beside Heron.exe from this
-- file. Dates are "yyyy-MM-dd HH:mm:ss" text; 9999-12-31 means "open" or "not yet". Text compares
-- without regard to case, as in Jet.
PRAGMA encoding = 'UTF-8';
BEGIN;
CREATE TABLE tblCommonCodes (cc_language CHAR(2) COLLATE NOCASE, cc_common_type CHAR(2) COLLATE NOCASE, cc_common_value CHAR(2) COLLATE NOCASE, ch_common_desc VARCHAR(60) COLLATE NOCASE, PRIMARY KEY (cc_language, cc_common_type, cc_common_value));
CREATE TABLE tblUsers (ky_user_id INTEGER PRIMARY KEY, dt_start DATETIME, dt_end DATETIME, ch_user_logon VARCHAR(50) COLLATE NOCASE, cc_user_role CHAR(2) COLLATE NOCASE, ch_first_name VARCHAR(50) COLLATE NOCASE, ch_middle_name VARCHAR(50) COLLATE NOCASE, ch_last_name VARCHAR(50) COLLATE NOCASE);
CREATE TABLE tblUserPreferences (ky_preference_id INTEGER PRIMARY KEY, ky_user_id INTEGER, dt_start DATETIME, dt_end DATETIME, cc_language CHAR(2) COLLATE NOCASE, cc_country CHAR(2) COLLATE NOCASE, cc_continent CHAR(2) COLLATE NOCASE, ch_subcountry VARCHAR(60) COLLATE NOCASE, int_backcolor_red INTEGER, int_backcolor_green INTEGER, int_backcolor_blue INTEGER, int_label_red INTEGER, int_label_green INTEGER, int_label_blue INTEGER, int_enabled_red INTEGER, int_enabled_green INTEGER, int_enabled_blue INTEGER, int_disabled_red INTEGER, int_disabled_green INTEGER, int_disabled_blue INTEGER, int_response_days INTEGER, int_speech_rate INTEGER, int_speech_volume INTEGER, ch_speech_voice VARCHAR(60) COLLATE NOCASE, ky_student_id INTEGER, ch_student_name VARCHAR(60) COLLATE NOCASE, ch_database_path VARCHAR(255) COLLATE NOCASE, ch_file_path VARCHAR(255) COLLATE NOCASE, cc_application CHAR(2) COLLATE NOCASE);
CREATE TABLE tblColors (cc_language CHAR(2) COLLATE NOCASE, ch_color_desc VARCHAR(60) COLLATE NOCASE, int_color_red INTEGER, int_color_green INTEGER, int_color_blue INTEGER);
CREATE TABLE tblVersions (ky_version_id INTEGER PRIMARY KEY, dt_start DATETIME, dt_end DATETIME, cc_mode CHAR(2) COLLATE NOCASE, ch_version_desc VARCHAR(20) COLLATE NOCASE, ch_version_comments VARCHAR(100) COLLATE NOCASE);
CREATE TABLE tblProcessorFamilies (ky_processor_family_id INTEGER PRIMARY KEY, ch_processor_family_desc VARCHAR(60) COLLATE NOCASE);
CREATE TABLE tblProcessorSKUs (ky_processor_SKU_id INTEGER PRIMARY KEY, ch_processor_SKU_desc VARCHAR(60) COLLATE NOCASE);
CREATE TABLE tblForms (ch_form_number VARCHAR(10) COLLATE NOCASE PRIMARY KEY, ch_form_description VARCHAR(100) COLLATE NOCASE, int_lines INTEGER NOT NULL DEFAULT 0);
CREATE TABLE tblFormsTables (ch_form_number VARCHAR(10) COLLATE NOCASE, ch_table_name VARCHAR(60) COLLATE NOCASE);
CREATE TABLE tblFormsCommonCodes (ch_form_number VARCHAR(10) COLLATE NOCASE, cc_common_type CHAR(2) COLLATE NOCASE);
CREATE TABLE tblCountries (cc_country_code CHAR(2) COLLATE NOCASE, cc_continent CHAR(2) COLLATE NOCASE, ch_country_desc VARCHAR(60) COLLATE NOCASE);
CREATE TABLE tblSubCountries (cc_country CHAR(2) COLLATE NOCASE, ch_sub_country_name VARCHAR(60) COLLATE NOCASE);
CREATE TABLE tblCounties (ch_state VARCHAR(60) COLLATE NOCASE, ch_county VARCHAR(60) COLLATE NOCASE);
CREATE TABLE tblCities (ch_county VARCHAR(60) COLLATE NOCASE, ch_city VARCHAR(60) COLLATE NOCASE);
CREATE TABLE tblLocations (ky_location_id INTEGER PRIMARY KEY, ky_user_id INTEGER, dt_start DATETIME, dt_end DATETIME, ch_location_state VARCHAR(60) COLLATE NOCASE, ch_location_county VARCHAR(60) COLLATE NOCASE, ch_location_city VARCHAR(60) COLLATE NOCASE, ch_location_desc VARCHAR(100) COLLATE NOCASE, ch_location_street VARCHAR(100) COLLATE NOCASE, ch_location_URL VARCHAR(255) COLLATE NOCASE);
CREATE TABLE tblShoppingLists (ky_shopping_list_id INTEGER PRIMARY KEY, ky_user_id INTEGER, ky_location_id INTEGER, ch_shopping_list_desc VARCHAR(100) COLLATE NOCASE, dt_shopped DATETIME, dt_left_store DATETIME DEFAULT '9999-12-31 00:00:00', dt_arrived_home DATETIME DEFAULT '9999-12-31 00:00:00');
CREATE TABLE tblShoppingListNutrients (ky_shopping_list_nutrient_id INTEGER PRIMARY KEY, ky_shopping_list_id INTEGER, ky_nutrient_id INTEGER, ch_quantity VARCHAR(20) COLLATE NOCASE, ch_nutrient_desc VARCHAR(100) COLLATE NOCASE, dt_storage DATETIME, dt_prepared DATETIME, dt_cooked DATETIME, dt_consumed DATETIME, cc_storage CHAR(2) COLLATE NOCASE, cc_prepared CHAR(2) COLLATE NOCASE, cc_cooking CHAR(2) COLLATE NOCASE, ch_cooking_notes VARCHAR(60) COLLATE NOCASE, int_cooking_duration INTEGER, int_consumed_duration INTEGER);
CREATE TABLE tblNutrients (ky_nutrient_id INTEGER PRIMARY KEY, cc_nutrition_group CHAR(2) COLLATE NOCASE, cc_nutrition_ingredient CHAR(2) COLLATE NOCASE, int_glycemic_index INTEGER NOT NULL DEFAULT 0);
CREATE TABLE tblDiaries (ky_diary_id INTEGER PRIMARY KEY, ky_user_id INTEGER, dt_diary DATETIME, dt_update DATETIME, ch_diary_text VARCHAR(160) COLLATE NOCASE, int_sequence INTEGER, cc_diary_entry_type CHAR(2) COLLATE NOCASE);
CREATE TABLE tblEvents (ky_event_id INTEGER PRIMARY KEY, ky_user_id INTEGER, dt_start DATETIME, int_duration INTEGER, cc_response CHAR(2) COLLATE NOCASE, ch_notes_text VARCHAR(255) COLLATE NOCASE);
CREATE TABLE tblSyndromes (ky_syndrome_id INTEGER PRIMARY KEY, cc_category CHAR(2) COLLATE NOCASE, ch_syndrome_desc VARCHAR(100) COLLATE NOCASE, num_incidence INTEGER, ch_abbreviation VARCHAR(8) COLLATE NOCASE);
CREATE TABLE tblSyndromeGenes (ky_syndrome_gene_id INTEGER PRIMARY KEY, ky_syndrome_id INTEGER, int_chromosome INTEGER, ch_region_desc VARCHAR(40) COLLATE NOCASE, ch_gene_desc VARCHAR(10) COLLATE NOCASE, int_onset INTEGER, cc_gene_type CHAR(2) COLLATE NOCASE);
CREATE TABLE tblUserGenes (ky_user_gene_id INTEGER PRIMARY KEY, ky_syndrome_id INTEGER, ky_user_id INTEGER, ky_syndrome_gene_id INTEGER);
CREATE TABLE tblUserMutations (ky_user_mutation_id INTEGER PRIMARY KEY, ky_user_gene_id INTEGER, cc_mutation_type CHAR(2) COLLATE NOCASE, ch_mutation_desc VARCHAR(100) COLLATE NOCASE, dt_start DATETIME);
CREATE TABLE tblStudentPains (ky_student_pain_id INTEGER PRIMARY KEY, ky_student_ID INTEGER, dt_start DATETIME, int_duration INTEGER, cc_pain_location CHAR(2) COLLATE NOCASE, cc_pain_level CHAR(2) COLLATE NOCASE);
CREATE TABLE tblStudentChecklists (ky_student_checklist_id INTEGER PRIMARY KEY, ky_student_id INTEGER, cc_martial_art CHAR(2) COLLATE NOCASE, cc_language CHAR(2) COLLATE NOCASE, cc_checklist_type CHAR(2) COLLATE NOCASE, ch_checklist_desc VARCHAR(100) COLLATE NOCASE, int_sequence INTEGER, ch_item_image_filename VARCHAR(255) COLLATE NOCASE);

-- The user that the "PR" mode start-up maps every logon to, and its preferences.
INSERT INTO tblUsers VALUES (25, '2020-01-01 00:00:00', '9999-12-31 00:00:00', 'heron', 'AD', 'Heron', '', 'User');
INSERT INTO tblUserPreferences (ky_user_id, dt_start, dt_end, cc_language, cc_country, cc_continent, ch_subcountry, int_backcolor_red, int_backcolor_green, int_backcolor_blue, int_label_red, int_label_green, int_label_blue, int_enabled_red, int_enabled_green, int_enabled_blue, int_disabled_red, int_disabled_green, int_disabled_blue, int_response_days, int_speech_rate, int_speech_volume, ch_speech_voice, ky_student_id, ch_student_name, ch_database_path, ch_file_path, cc_application)
VALUES (25, '2020-01-01 00:00:00', '9999-12-31 00:00:00', 'EN', 'US', 'NA', 'California', 128, 64, 0, 128, 128, 128, 192, 192, 255, 255, 255, 255, 10, 1, 100, 'Microsoft Mary', 0, '', 'none', 'none', 'HE');
INSERT INTO tblVersions (dt_start, dt_end, cc_mode, ch_version_desc, ch_version_comments) VALUES ('2020-01-01 00:00:00', '9999-12-31 00:00:00', 'PR', '1.0.0', 'First release');
COMMIT;
