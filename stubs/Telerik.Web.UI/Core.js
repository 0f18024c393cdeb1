// Stand-in for the Telerik.Web.UI client core: plain objects for the stand-in
// controls, registered with ASP.NET AJAX so that $find(clientId) finds them.
var TelerikStandIn = {
    register: function (id, component) {
        component.get_id = function () { return id; };
        component.dispose = function () { };
        Sys.Application.addComponent(component);
        return component;
    },

    onLoad: function (handler) {
        if (document.readyState === 'complete') handler();
        else window.addEventListener('load', handler);
    },

    window: function (id, onClientClose) {
        var popup = document.getElementById(id);
        var radWindow = this.register(id, {
            close: function (argument) {
                popup.parentNode.removeChild(popup);
                Sys.Application.removeComponent(radWindow);
                if (onClientClose) window[onClientClose](radWindow, { get_argument: function () { return argument; } });
            }
        });
        popup.getElementsByTagName('iframe')[0].radWindow = radWindow;
    },

    editor: function (id, handlers) {
        var element = document.getElementById(id);
        var area = element.querySelector('.reContent');
        var field = element.querySelector('input');
        var editor = this.register(id, {
            get_html: function () { return area.innerHTML; },
            attachEventHandler: function (name, handler) { area.addEventListener(name, handler); }
        });
        function raise(name, args) {
            field.value = encodeURIComponent(area.innerHTML);
            if (handlers[name]) window[handlers[name]](editor, args);
        }
        Array.prototype.forEach.call(element.querySelectorAll('.reToolbar button'), function (button) {
            var command = button.getAttribute('data-command');
            button.onmousedown = function (e) { e.preventDefault(); };
            button.onclick = function () {
                if (command === 'InsertLink') {
                    var url = prompt('URL', 'http://');
                    if (!url) return;
                    document.execCommand('createLink', false, url);
                } else document.execCommand(command, false, null);
                raise('commandExecuted', { get_commandName: function () { return command; } });
            };
        });
        area.addEventListener('input', function () { raise('domChange', {}); });
        area.addEventListener('paste', function () { setTimeout(function () { raise('pasteHtml', {}); }, 0); });
        this.onLoad(function () { raise('load', {}); });
    }
};
