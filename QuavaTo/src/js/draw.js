// Draws each series of datasets ({name: {data: [[x, y], ...], label, yaxis, color}}) as a line,
// scaled to the range of its y axis; a null point breaks the line. Under the plot go the x values
// of xTicks: a list, a step from the first x, or (null) the first and last x, written by format.
function draw(datasets, xTicks, format, xLabel, yLabel) {
    var canvas = document.getElementById("chart"), g = canvas.getContext("2d");
    var left = 60, top = 20, width = canvas.width - 120, height = canvas.height - 70;
    var xMin = Infinity, xMax = -Infinity, yMin = {}, yMax = {}, ticks = [], legend = "";
    var name, s, i, p, a, v, range, drawing, x, y;
    for (name in datasets) {
        s = datasets[name];
        for (i = 0; i < s.data.length; i++) {
            p = s.data[i];
            if (p === null) continue;
            xMin = Math.min(xMin, p[0]); xMax = Math.max(xMax, p[0]);
            a = s.yaxis;
            yMin[a] = Math.min(yMin[a] === undefined ? p[1] : yMin[a], p[1]);
            yMax[a] = Math.max(yMax[a] === undefined ? p[1] : yMax[a], p[1]);
        }
    }
    if (xMin === Infinity) return;
    if (xMax === xMin) xMax = xMin + 1;
    if (typeof xTicks === "number" && xTicks > 0) {
        for (v = xMin; v <= xMax; v += xTicks) ticks.push(Math.round(v * 100) / 100);
    } else if (xTicks instanceof Array) {
        ticks = xTicks;
    } else {
        ticks = [xMin, xMax];
    }
    g.strokeStyle = "#808080"; g.strokeRect(left, top, width, height);
    g.fillStyle = "#000000"; g.font = "12px sans-serif";
    for (i = 0; i < ticks.length; i++) {
        g.fillText(format(ticks[i]), left + (ticks[i] - xMin) / (xMax - xMin) * width, top + height + 15);
    }
    g.fillText(xLabel, left + width / 2, top + height + 35);
    g.fillText(yLabel, 5, top - 5);
    for (name in datasets) {
        s = datasets[name]; a = s.yaxis; range = (yMax[a] - yMin[a]) || 1; drawing = false;
        g.strokeStyle = s.color; g.beginPath();
        for (i = 0; i < s.data.length; i++) {
            p = s.data[i];
            if (p === null) { drawing = false; continue; }
            x = left + (p[0] - xMin) / (xMax - xMin) * width;
            y = top + height - (p[1] - yMin[a]) / range * height;
            if (drawing) { g.lineTo(x, y); } else { g.moveTo(x, y); drawing = true; }
        }
        g.stroke();
        legend += "<span style=\"color:" + s.color + "\">&#9632;</span> " + s.label + " (" + yMin[a] + " - " + yMax[a] + ")<br/>";
    }
    document.getElementById("legend").innerHTML = legend;
}
