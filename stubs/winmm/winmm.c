/*
 * Stand-in for the Windows MIDI API (winmm.dll) and the three kernel32 calls that MidiInOut makes
 * (GlobalAlloc, GlobalFree, Sleep). Mono loads it in their place through the dllmap entries of
 * fractal1.exe.config. It has one MIDI In and one MIDI Out device:
 *   - MIDI Out appends every message it is sent, short or long, as hex bytes on one line, to the
 *     file named by FRACTAL1_MIDI_OUT.
 *   - MIDI In, once started, reads lines of hex bytes from the file named by FRACTAL1_MIDI_IN, from
 *     its start and then as lines are appended, and hands each to the callback given to midiInOpen
 *     from its own thread: a short message as MM_MIM_DATA, a system-exclusive line (F0 ... F7)
 *     in the oldest queued input header as MM_MIM_LONGDATA.
 * MidiInOut keeps addresses in 32-bit Integers, so GlobalAlloc hands out memory from one region
 * mapped below 2 GiB, and the header address given to the callback is a copy in that region.
 */
#define _GNU_SOURCE
#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/mman.h>
#include <time.h>
#include <unistd.h>

#define MM_MIM_DATA 0x3C3
#define MM_MIM_LONGDATA 0x3C4
#define MHDR_DONE 1
#define MHDR_PREPARED 2
#define MHDR_INQUEUE 4
#define MMSYSERR_BADDEVICEID 2
#define MMSYSERR_INVALHANDLE 5
#define MIDIERR_UNPREPARED 64
#define IN_HANDLE 0x1001
#define OUT_HANDLE 0x2001

typedef struct { int32_t lpData, dwBufferLength, dwBytesRecorded, dwUser, dwFlags, lpNext, Reserved, dwOffset, r1, r2, r3, r4; } MIDIHDR;
#pragma pack(push, 1)
typedef struct { uint16_t wMid, wPid; uint32_t vDriverVersion; char szPname[32]; uint32_t dwSupport; } MIDIINCAPS;
typedef struct { uint16_t wMid, wPid; uint32_t vDriverVersion; char szPname[32]; uint16_t wTechnology, wVoices, wNotes, wChannelMask; uint32_t dwSupport; } MIDIOUTCAPS;
#pragma pack(pop)
typedef void (*MidiInCallback)(int32_t hMidiIn, uint32_t wMsg, int32_t dwInstance, int32_t dwParam1, int32_t dwParam2);

/* ---- memory below 2 GiB: a first-fit list of blocks in one mapped region ---- */

#define REGION_SIZE (16 << 20)
typedef struct Block { uint32_t size; uint32_t used; } Block;
static uint8_t *region;
static pthread_mutex_t memory_lock = PTHREAD_MUTEX_INITIALIZER;

static void map_region(void)
{
    for (uintptr_t hint = 0x10000000; !region && hint < 0x70000000; hint += 0x10000000) {
        void *p = mmap((void *)hint, REGION_SIZE, PROT_READ | PROT_WRITE, MAP_PRIVATE | MAP_ANONYMOUS | MAP_FIXED_NOREPLACE, -1, 0);
        if (p != MAP_FAILED) region = p;
    }
    if (!region) { fprintf(stderr, "winmm stand-in: no memory below 2 GiB\n"); abort(); }
    Block *first = (Block *)region;
    first->size = REGION_SIZE - sizeof(Block);
    first->used = 0;
}

void *GlobalAlloc(int32_t flags, int32_t bytes)
{
    (void)flags;
    uint32_t want = ((uint32_t)(bytes > 0 ? bytes : 1) + 15) & ~15u;
    void *result = NULL;
    pthread_mutex_lock(&memory_lock);
    if (!region) map_region();
    for (uint8_t *p = region; p < region + REGION_SIZE; p += sizeof(Block) + ((Block *)p)->size) {
        Block *b = (Block *)p;
        if (b->used || b->size < want) continue;
        if (b->size >= want + sizeof(Block) + 16) {
            Block *rest = (Block *)(p + sizeof(Block) + want);
            rest->size = b->size - want - sizeof(Block);
            rest->used = 0;
            b->size = want;
        }
        b->used = 1;
        result = p + sizeof(Block);
        memset(result, 0, want);
        break;
    }
    pthread_mutex_unlock(&memory_lock);
    return result;
}

void *GlobalFree(void *ptr)
{
    if (!ptr) return NULL;
    pthread_mutex_lock(&memory_lock);
    ((Block *)((uint8_t *)ptr - sizeof(Block)))->used = 0;
    /* join each free block with the free blocks after it */
    for (uint8_t *p = region; p < region + REGION_SIZE; p += sizeof(Block) + ((Block *)p)->size) {
        Block *b = (Block *)p;
        while (!b->used && p + 2 * sizeof(Block) + b->size < region + REGION_SIZE) {
            Block *next = (Block *)(p + sizeof(Block) + b->size);
            if (next->used) break;
            b->size += sizeof(Block) + next->size;
        }
    }
    pthread_mutex_unlock(&memory_lock);
    return NULL;
}

void Sleep(int32_t milliseconds) { usleep((useconds_t)milliseconds * 1000); }

static void *low_address(int32_t address) { return (void *)(uintptr_t)(uint32_t)address; }

/* ---- devices ---- */

int32_t midiInGetNumDevs(void) { return 1; }
int32_t midiOutGetNumDevs(void) { return 1; }

int32_t midiInGetDevCapsA(int32_t device, MIDIINCAPS *caps, int32_t size)
{
    if (device != 0) return MMSYSERR_BADDEVICEID;
    MIDIINCAPS c = {0};
    strcpy(c.szPname, "Stand-in MIDI In (file)");
    memcpy(caps, &c, size < (int32_t)sizeof c ? (size_t)size : sizeof c);
    return 0;
}

int32_t midiOutGetDevCapsA(int32_t device, MIDIOUTCAPS *caps, int32_t size)
{
    if (device != 0) return MMSYSERR_BADDEVICEID;
    MIDIOUTCAPS c = {0};
    strcpy(c.szPname, "Stand-in MIDI Out (file)");
    c.wChannelMask = 0xFFFF;
    memcpy(caps, &c, size < (int32_t)sizeof c ? (size_t)size : sizeof c);
    return 0;
}

static int32_t error_text(int32_t error, char *text, int32_t size)
{
    const char *what = error == MMSYSERR_BADDEVICEID ? "The device ID is out of range."
                     : error == MMSYSERR_INVALHANDLE ? "The device handle is invalid."
                     : error == MIDIERR_UNPREPARED ? "The header is not prepared."
                     : "Unknown MIDI error.";
    if (!text || size <= 0) return 0;
    snprintf(text, (size_t)size, "%s (%d)", what, error);
    return 0;
}

int32_t midiInGetErrorTextA(int32_t error, char *text, int32_t size) { return error_text(error, text, size); }
int32_t midiOutGetErrorTextA(int32_t error, char *text, int32_t size) { return error_text(error, text, size); }

/* ---- MIDI Out ---- */

/* Marks a header prepared or not, for the device whose handle is expected. */
static int32_t set_prepared(int32_t handle, int32_t expected, MIDIHDR *header, int prepared)
{
    if (handle != expected) return MMSYSERR_INVALHANDLE;
    header->dwFlags = prepared ? header->dwFlags | MHDR_PREPARED : header->dwFlags & ~MHDR_PREPARED;
    return 0;
}

static int out_open;
static pthread_mutex_t out_lock = PTHREAD_MUTEX_INITIALIZER;

static void write_out(const uint8_t *bytes, int count)
{
    const char *name = getenv("FRACTAL1_MIDI_OUT");
    if (!name) return;
    pthread_mutex_lock(&out_lock);
    FILE *f = fopen(name, "a");
    if (f) {
        for (int i = 0; i < count; i++) fprintf(f, i ? " %02X" : "%02X", bytes[i]);
        fputc('\n', f);
        fclose(f);
    }
    pthread_mutex_unlock(&out_lock);
}

int32_t midiOutOpen(int32_t *handle, int32_t device, int32_t callback, int32_t instance, int32_t flags)
{
    (void)callback; (void)instance; (void)flags;
    if (device != 0) return MMSYSERR_BADDEVICEID;
    out_open = 1;
    *handle = OUT_HANDLE;
    return 0;
}

int32_t midiOutClose(int32_t handle) { if (handle != OUT_HANDLE) return MMSYSERR_INVALHANDLE; out_open = 0; return 0; }
int32_t midiOutReset(int32_t handle) { return handle == OUT_HANDLE ? 0 : MMSYSERR_INVALHANDLE; }

int32_t midiOutShortMsg(int32_t handle, int32_t message)
{
    if (handle != OUT_HANDLE || !out_open) return MMSYSERR_INVALHANDLE;
    uint8_t bytes[3] = { message & 0xFF, (message >> 8) & 0xFF, (message >> 16) & 0xFF };
    int status = bytes[0] & 0xF0;
    write_out(bytes, status == 0xC0 || status == 0xD0 ? 2 : 3);
    return 0;
}

int32_t midiOutPrepareHeader(int32_t handle, MIDIHDR *header, int32_t size) { (void)size; return set_prepared(handle, OUT_HANDLE, header, 1); }
int32_t midiOutUnprepareHeader(int32_t handle, MIDIHDR *header, int32_t size) { (void)size; return set_prepared(handle, OUT_HANDLE, header, 0); }

int32_t midiOutLongMsg(int32_t handle, MIDIHDR *header, int32_t size)
{
    (void)size;
    if (handle != OUT_HANDLE || !out_open) return MMSYSERR_INVALHANDLE;
    if (!(header->dwFlags & MHDR_PREPARED)) return MIDIERR_UNPREPARED;
    write_out(low_address(header->lpData), header->dwBufferLength);
    header->dwFlags |= MHDR_DONE;
    return 0;
}

/* ---- MIDI In ---- */

#define QUEUE_SIZE 1024
#define COPIES 64
static MidiInCallback in_callback;
static int32_t in_instance;
static volatile int in_open, in_started;
static pthread_t reader;
static pthread_mutex_t in_lock = PTHREAD_MUTEX_INITIALIZER;
static MIDIHDR *queue[QUEUE_SIZE];
static int queue_head, queue_count;
static MIDIHDR *copies;
static int next_copy;
static struct timespec started_at;

static int32_t elapsed_ms(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (int32_t)((now.tv_sec - started_at.tv_sec) * 1000 + (now.tv_nsec - started_at.tv_nsec) / 1000000);
}

static void deliver(const uint8_t *bytes, int count)
{
    if (count == 0 || !in_callback) return;
    if (bytes[0] < 0xF0) {
        int32_t packed = bytes[0] | (count > 1 ? bytes[1] << 8 : 0) | (count > 2 ? bytes[2] << 16 : 0);
        in_callback(IN_HANDLE, MM_MIM_DATA, in_instance, packed, elapsed_ms());
        return;
    }
    pthread_mutex_lock(&in_lock);
    MIDIHDR *header = NULL;
    if (queue_count > 0) {
        header = queue[queue_head];
        queue_head = (queue_head + 1) % QUEUE_SIZE;
        queue_count--;
    }
    pthread_mutex_unlock(&in_lock);
    if (!header) return; /* no buffer queued: the message is lost, as with a real device */
    int length = count < header->dwBufferLength ? count : header->dwBufferLength;
    memcpy(low_address(header->lpData), bytes, (size_t)length);
    header->dwBytesRecorded = length;
    header->dwFlags = (header->dwFlags | MHDR_DONE) & ~MHDR_INQUEUE;
    MIDIHDR *copy = &copies[next_copy];
    next_copy = (next_copy + 1) % COPIES;
    *copy = *header;
    in_callback(IN_HANDLE, MM_MIM_LONGDATA, in_instance, (int32_t)(uintptr_t)copy, elapsed_ms());
}

static int parse_line(const char *line, uint8_t *bytes, int room)
{
    int count = 0;
    unsigned value;
    int used;
    while (count < room && sscanf(line, " %2x%n", &value, &used) == 1) {
        bytes[count++] = (uint8_t)value;
        line += used;
    }
    return count;
}

static void *read_in_file(void *unused)
{
    (void)unused;
    const char *name = getenv("FRACTAL1_MIDI_IN");
    FILE *f = NULL;
    char line[8192];
    size_t have = 0;
    static uint8_t bytes[4096];
    while (in_open) {
        if (!f && name) f = fopen(name, "r");
        if (!f || !in_started) { usleep(20000); continue; }
        int c = fgetc(f);
        if (c == EOF) { clearerr(f); usleep(20000); continue; }
        if (c != '\n') { if (have < sizeof line - 1) line[have++] = (char)c; continue; }
        line[have] = 0;
        have = 0;
        deliver(bytes, parse_line(line, bytes, sizeof bytes));
    }
    if (f) fclose(f);
    return NULL;
}

int32_t midiInOpen(int32_t *handle, int32_t device, MidiInCallback callback, int32_t instance, int32_t flags)
{
    (void)flags;
    if (device != 0) return MMSYSERR_BADDEVICEID;
    if (!copies) copies = GlobalAlloc(0, COPIES * (int32_t)sizeof(MIDIHDR));
    in_callback = callback;
    in_instance = instance;
    queue_head = queue_count = 0;
    in_started = 0;
    in_open = 1;
    clock_gettime(CLOCK_MONOTONIC, &started_at);
    pthread_create(&reader, NULL, read_in_file, NULL);
    *handle = IN_HANDLE;
    return 0;
}

int32_t midiInStart(int32_t handle) { if (handle != IN_HANDLE) return MMSYSERR_INVALHANDLE; in_started = 1; return 0; }
int32_t midiInStop(int32_t handle) { if (handle != IN_HANDLE) return MMSYSERR_INVALHANDLE; in_started = 0; return 0; }

int32_t midiInReset(int32_t handle)
{
    if (handle != IN_HANDLE) return MMSYSERR_INVALHANDLE;
    in_started = 0;
    pthread_mutex_lock(&in_lock);
    for (; queue_count > 0; queue_count--, queue_head = (queue_head + 1) % QUEUE_SIZE)
        queue[queue_head]->dwFlags = (queue[queue_head]->dwFlags | MHDR_DONE) & ~MHDR_INQUEUE;
    pthread_mutex_unlock(&in_lock);
    return 0;
}

int32_t midiInClose(int32_t handle)
{
    if (handle != IN_HANDLE) return MMSYSERR_INVALHANDLE;
    in_open = 0;
    pthread_join(reader, NULL);
    in_callback = NULL;
    return 0;
}

int32_t midiInPrepareHeader(int32_t handle, MIDIHDR *header, int32_t size) { (void)size; return set_prepared(handle, IN_HANDLE, header, 1); }
int32_t midiInUnprepareHeader(int32_t handle, MIDIHDR *header, int32_t size) { (void)size; return set_prepared(handle, IN_HANDLE, header, 0); }

int32_t midiInAddBuffer(int32_t handle, MIDIHDR *header, int32_t size)
{
    (void)size;
    if (handle != IN_HANDLE) return MMSYSERR_INVALHANDLE;
    if (!(header->dwFlags & MHDR_PREPARED)) return MIDIERR_UNPREPARED;
    pthread_mutex_lock(&in_lock);
    if (queue_count < QUEUE_SIZE) {
        header->dwFlags = (header->dwFlags | MHDR_INQUEUE) & ~MHDR_DONE;
        queue[(queue_head + queue_count++) % QUEUE_SIZE] = header;
    }
    pthread_mutex_unlock(&in_lock);
    return 0;
}
