// O editor de ofícios: cada alteração envia a mensagem ao componente Visual
// WebGui que aloja a página (idComponente, que a página escreve).
function EnviarMensagem(editor) {
    VWG.SetComponentText(idComponente, editor.get_html());
}

function OnClientLoad(editor, args) {
    editor.attachEventHandler("keyup", function () { EnviarMensagem(editor); });
    EnviarMensagem(editor);
}

function ValidaAlteracaoMensagem(editor, args) {
    EnviarMensagem(editor);
}

function OnClientPasteHtml(editor, args) {
    EnviarMensagem(editor);
}
