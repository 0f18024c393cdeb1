// Stand-in for Visual WebGui's common interfaces script: a hosted page sends
// text to its host's component, one request after another.
var VWG = {
    queue: [],
    busy: false,

    SetComponentText: function (componentId, text) {
        this.queue.push([componentId, text]);
        this.next();
    },

    next: function () {
        if (this.busy || !this.queue.length) return;
        var item = this.queue.shift(), request = new XMLHttpRequest(), self = this;
        this.busy = true;
        request.open('POST', 'Component.wgx?id=' + encodeURIComponent(item[0]));
        request.setRequestHeader('Content-Type', 'text/plain; charset=utf-8');
        request.onloadend = function () { self.busy = false; self.next(); };
        request.send(item[1]);
    }
};
