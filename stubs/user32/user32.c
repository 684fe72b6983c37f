/* Stand-in for the chat program's room window, which these machines don't have: the user32 calls
   the greeter makes, over a room file ($ROOM_FILE, else room.txt in the working folder). Its first
   line is the room's title, every other line a line of chat; it is read at each call. Windows: 1 the
   room, 2 its chat text, 3 its input box, 4 its send button. The space key pressed on the send
   button appends the input box's text to the file as one line and empties the box. Text
   passed is UTF-16, the file's UTF-8. */
#define _GNU_SOURCE
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <stdint.h>
#include <iconv.h>

enum { ROOM = 1, CHAT, INPUT, SEND };
enum { WM_SETTEXT = 0x0C, WM_KEYDOWN = 0x100, WM_KEYUP = 0x101, EM_GETLINECOUNT = 0xBA, EM_GETLINE = 0xC4, SPACE_KEY = 0x20 };
/* Screen rectangles: left, top, right, bottom. */
static const int rects[5][4] = { {0}, {100, 100, 500, 400}, {100, 100, 500, 300}, {100, 300, 400, 400}, {400, 300, 500, 400} };
static const char *classes[5] = { "", "DlgGroupChat Window Class", "RichEdit20W", "RichEdit20W", "Button" };
static char input[65536];
static int pressed;

static const char *room_file(void)
{
    const char *file = getenv("ROOM_FILE");
    return file && *file ? file : "room.txt";
}

/* Copies line n of the room file (0 is the title), without its line break, into buf; returns the file's line count. */
static int read_line(int n, char *buf, size_t size)
{
    FILE *f = fopen(room_file(), "r");
    char *line = NULL;
    size_t cap = 0;
    int count = 0;
    if (!f) return 0;
    while (getline(&line, &cap, f) >= 0)
        if (count++ == n) { line[strcspn(line, "\r\n")] = 0; snprintf(buf, size, "%s", line); }
    free(line);
    fclose(f);
    return count;
}

static size_t convert(const char *to, const char *from, char *in, size_t n, char *out, size_t size)
{
    iconv_t cd = iconv_open(to, from);
    char *end = out;
    iconv(cd, &in, &n, &end, &size);
    iconv_close(cd);
    return end - out;
}

intptr_t FindWindowA(const char *cls, const char *title)
{
    char first[4096] = "";
    if (!read_line(0, first, sizeof first)) return 0;
    return (!cls || !strcmp(cls, classes[ROOM])) && (!title || !strcmp(title, first)) ? ROOM : 0;
}

int GetWindowRect(intptr_t hwnd, int *rect)
{
    if (hwnd < ROOM || hwnd > SEND) return 0;
    memcpy(rect, rects[hwnd], sizeof rects[hwnd]);
    return 1;
}

intptr_t WindowFromPoint(int x, int y)
{
    for (intptr_t h = SEND; h >= ROOM; h--)
        if (x >= rects[h][0] && x < rects[h][2] && y >= rects[h][1] && y < rects[h][3]) return h;
    return 0;
}

int GetClassNameA(intptr_t hwnd, char *name, int max)
{
    if (hwnd < ROOM || hwnd > SEND || max < 1) return 0;
    snprintf(name, max, "%s", classes[hwnd]);
    return strlen(name);
}

int SetForegroundWindow(intptr_t hwnd)
{
    return hwnd >= ROOM && hwnd <= SEND;
}

intptr_t SendMessageW(intptr_t hwnd, int msg, int wparam, intptr_t lparam)
{
    if (hwnd == CHAT && msg == EM_GETLINECOUNT) {
        int lines = read_line(-1, NULL, 0) - 1;
        return lines > 1 ? lines : 1;
    }
    if (hwnd == CHAT && msg == EM_GETLINE) {
        unsigned char *buffer = (unsigned char *)lparam;
        size_t size = buffer[0] | buffer[1] << 8;
        char line[65536] = "";
        read_line(wparam + 1, line, sizeof line);
        return convert("UTF-16LE", "UTF-8", line, strlen(line), (char *)buffer, size * 2) / 2;
    }
    if (hwnd == INPUT && msg == WM_SETTEXT) {
        const uint16_t *text = (const uint16_t *)lparam;
        size_t n = 0;
        while (text && text[n]) n++;
        input[convert("UTF-8", "UTF-16LE", (char *)text, n * 2, input, sizeof input - 1)] = 0;
        return 1;
    }
    if (hwnd == SEND && wparam == SPACE_KEY && msg == WM_KEYDOWN) pressed = 1;
    if (hwnd == SEND && wparam == SPACE_KEY && msg == WM_KEYUP && pressed) {
        FILE *f = fopen(room_file(), "a+");
        pressed = 0;
        if (!f) return 0;
        for (char *c = input; *c; c++) if (*c == '\r' || *c == '\n') *c = ' ';
        if (fseek(f, -1, SEEK_END) == 0 && fgetc(f) != '\n') fputc('\n', f);
        fprintf(f, "%s\n", input);
        fclose(f);
        input[0] = 0;
    }
    return 0;
}
