/* Stand-in for edu05d.dll, the native driver of the USB training board, which can't be had
 * here; it is not the real driver. Built as libedu05d.so, Mono loads it for "edu05d.dll".
 * The board is the folder named by the environment variable EDU05_BOARD: the port's
 * direction, the switches and the LEDs are the files mode, switches and leds in it, each a
 * number in decimal text, with bit 0 for SW1 or LD1. */
#include <stdio.h>
#include <stdlib.h>
#include <sys/stat.h>

static char board[4096];
static int opened;

static void path_of(char *path, size_t size, const char *name)
{
    snprintf(path, size, "%s/%s", board, name);
}

static void write_number(const char *name, int value)
{
    char path[4200];
    FILE *file;

    if (!opened)
        return;
    path_of(path, sizeof path, name);
    file = fopen(path, "w");
    if (file != NULL) {
        fprintf(file, "%d\n", value);
        fclose(file);
    }
}

int OpenDevice(void)
{
    const char *folder = getenv("EDU05_BOARD");
    struct stat info;

    if (folder == NULL || stat(folder, &info) != 0 || !S_ISDIR(info.st_mode))
        return 0;
    snprintf(board, sizeof board, "%s", folder);
    opened = 1;
    return 1;
}

void CloseDevice(void)
{
    opened = 0;
}

void InOutMode(int mode)
{
    write_number("mode", mode);
}

int ReadAllDigital(void)
{
    char path[4200];
    FILE *file;
    int value = 0;

    if (!opened)
        return 0;
    path_of(path, sizeof path, "switches");
    file = fopen(path, "r");
    if (file == NULL)
        return 0;
    if (fscanf(file, "%d", &value) != 1)
        value = 0;
    fclose(file);
    return value & 0xFF;
}

void OutputAllDigital(int data)
{
    write_number("leds", data & 0xFF);
}

void ClearAllDigital(void)
{
    write_number("leds", 0);
}
