// hex_md5(s): the MD5 digest (RFC 1321) of the UTF-8 bytes of s, as 32 lowercase hex digits.
function hex_md5(s) {
    var bytes = unescape(encodeURIComponent(s));
    var n = bytes.length;
    var blocks = (((n + 8) >> 6) + 1) * 16;
    var words = [];
    for (var i = 0; i < blocks; i++) words[i] = 0;
    for (i = 0; i < n; i++) words[i >> 2] |= bytes.charCodeAt(i) << ((i % 4) * 8);
    words[n >> 2] |= 0x80 << ((n % 4) * 8);
    words[blocks - 2] = n * 8;
    var shifts = [7, 12, 17, 22, 5, 9, 14, 20, 4, 11, 16, 23, 6, 10, 15, 21];
    var sines = [];
    for (i = 0; i < 64; i++) sines[i] = Math.floor(Math.abs(Math.sin(i + 1)) * 4294967296) | 0;
    var h = [0x67452301, 0xefcdab89 | 0, 0x98badcfe | 0, 0x10325476];
    for (var block = 0; block < blocks; block += 16) {
        var a = h[0], b = h[1], c = h[2], d = h[3];
        for (var j = 0; j < 64; j++) {
            var round = j >> 4, f, g;
            if (round == 0) { f = (b & c) | (~b & d); g = j; }
            else if (round == 1) { f = (d & b) | (~d & c); g = (5 * j + 1) % 16; }
            else if (round == 2) { f = b ^ c ^ d; g = (3 * j + 5) % 16; }
            else { f = c ^ (b | ~d); g = (7 * j) % 16; }
            var x = (a + f + sines[j] + words[block + g]) | 0;
            var shift = shifts[round * 4 + j % 4];
            a = d; d = c; c = b;
            b = (b + ((x << shift) | (x >>> (32 - shift)))) | 0;
        }
        h[0] = (h[0] + a) | 0; h[1] = (h[1] + b) | 0; h[2] = (h[2] + c) | 0; h[3] = (h[3] + d) | 0;
    }
    var hex = '';
    for (i = 0; i < 16; i++) {
        var octet = (h[i >> 2] >>> ((i % 4) * 8)) & 255;
        hex += (octet < 16 ? '0' : '') + octet.toString(16);
    }
    return hex;
}
