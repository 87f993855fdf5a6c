-- Xpire archive database schema (SQL Server). Batches are separated by GO lines.

CREATE TABLE tb_user (
    username    nvarchar(50)  NOT NULL,
    pwd         nvarchar(100) NULL,
    level_akses nvarchar(50)  NULL,
    nama_login  nvarchar(100) NULL
);
GO

CREATE TABLE tb_arsip (
    no_arsip     nvarchar(50)  NOT NULL,
    no_surat     nvarchar(100) NULL,
    tgl_surat    datetime      NULL,
    judul_surat  nvarchar(255) NULL,
    keterangan   nvarchar(max) NULL,
    tgl_created  datetime      NULL,
    tgl_modified datetime      NULL
);
GO

CREATE TABLE tb_arsip_detail (
    no_arsip    nvarchar(50)  NOT NULL,
    nama_gambar nvarchar(100) NOT NULL,
    lokasi      nvarchar(500) NULL,
    tgl_created datetime      NULL
);
GO

CREATE TABLE tb_log (
    id         int IDENTITY(1,1) PRIMARY KEY,
    tgl_log    datetime      NULL,
    username   nvarchar(50)  NULL,
    modul      nvarchar(100) NULL,
    action_log nvarchar(max) NULL
);
GO

CREATE TABLE tb_directory (
    directory nvarchar(500) NULL
);
GO

CREATE PROCEDURE get_arsip_all_sp
AS
BEGIN
    SET NOCOUNT ON;
    SELECT no_arsip, no_surat, judul_surat, tgl_surat, keterangan
    FROM tb_arsip
    ORDER BY no_arsip;
END
GO

CREATE PROCEDURE get_cari_arsip_sp
    @param nvarchar(255)
AS
BEGIN
    SET NOCOUNT ON;
    SELECT no_arsip, no_surat, judul_surat, tgl_surat, keterangan
    FROM tb_arsip
    WHERE no_arsip LIKE '%' + @param + '%'
       OR no_surat LIKE '%' + @param + '%'
       OR judul_surat LIKE '%' + @param + '%'
       OR keterangan LIKE '%' + @param + '%'
    ORDER BY no_arsip;
END
GO
