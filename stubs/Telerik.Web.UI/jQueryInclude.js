// Stand-in: the pages load jQuery through the Telerik.Web.UI assembly; it stays global.
var $telerik = window.$telerik || {};
$telerik.$ = window.jQuery;
