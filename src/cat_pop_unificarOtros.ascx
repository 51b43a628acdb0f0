<%@ Control Language="vb" AutoEventWireup="false" CodeBehind="cat_pop_unificarOtros.ascx.vb" Inherits="samm_componentes.controles_cat_pop_unificarOtros" %>
<%@ Register TagPrefix="samm" Namespace="samm_controles" Assembly="samm_controles" %>
<samm:controles_general_unificar ID="uni_unificar" runat="server" />
